''' <summary>
''' A product selection window that localizes its labels on load from the global language and
''' VERSIONE values and starts a timer that blinks "NEW" tags. Hover handlers change button style
''' and cursor and show a localized hint for the back button. Each product button stores a product
''' code in My.Settings.PRODOTTO, often sets the shared product variable, opens the matching main
''' form and then closes this one. For several forms the shared SemaforoMaschera flag is True only
''' during the Show call, so code that runs inside that call sees it set. Closing the form stops the
''' timer.
''' </summary>
Public Class FormProdottiV2

    Private TESTOFP As String = "NEW"

    ''' <summary>
    ''' Shared by nine product buttons; the three SAW buttons and ButtonBACK are not listed, so they
    ''' get no hover style from here. Because sender is typed Object, the flatstyle assignment is
    ''' late-bound.
    ''' </summary>
    Private Sub ButtonAT50_MouseEnter(sender As Object, e As EventArgs) Handles ButtonDTS300.MouseEnter, ButtonAT50.MouseEnter, ButtonAF40510.MouseEnter, ButtonAF35510L.MouseEnter, ButtonFT410.MouseEnter, ButtonFT310.MouseEnter, ButtonFT207.MouseEnter, ButtonDTS200.MouseEnter, ButtonDM200.MouseEnter
        sender.flatstyle = FlatStyle.Popup
        Me.Cursor = Cursors.Hand
    End Sub

    ''' <summary>
    ''' ButtonBACK is also listed here. When it is the sender, Standard is set first and then
    ''' replaced by Flat on the next line. The message is cleared on every leave, which removes the
    ''' back hint.
    ''' </summary>
    Private Sub ButtonAT50_MouseLeave(sender As Object, e As EventArgs) Handles ButtonDTS300.MouseLeave, ButtonAT50.MouseLeave, ButtonAF40510.MouseLeave, ButtonAF35510L.MouseLeave, ButtonFT410.MouseLeave, ButtonFT310.MouseLeave, ButtonFT207.MouseLeave, ButtonDTS200.MouseLeave, ButtonDM200.MouseLeave, ButtonBACK.MouseLeave
        Me.Cursor = Cursors.Default
        sender.flatstyle = FlatStyle.Standard
        ButtonBACK.FlatStyle = FlatStyle.Flat
        TextBoxMSG.Text = ""
    End Sub

    Private Sub FormProdottiV2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Started before the labels are set; Timer1_Tick blinks the "NEW" tags until FormClosing
        ' stops the timer.
        Timer1.Start()
        TextBoxMSG.Text = ""
        ' Only an exact "ITA" gets Italian text; every other value, including "FRA", gets English,
        ' even though the back hint has a French case.
        Select Case language
            Case "ITA"
                TextBoxFP.Text = "FUORI PRODUZIONE"
                GroupBoxAF.Text = "Amplificatori programmabili"
                GroupBoxPF.Text = "Equalizzatori programmabili"
                GroupBoxMod.Text = "Modulazione"
                TextBoxAF40510.Text = "[ +40dB - 5 ingressi - 10 celle ]"
                TextBoxFT410.Text = "[ +5dB - 4 ingressi - 10 celle ]"
                TextBoxFT310.Text = "[ +5dB - 3 ingressi - 10 celle ]"
                TextBoxAT50.Text = "[ +50dB - 6 ingressi - 10 celle ]"
                TextBoxFT207.Text = "[ +5dB - 2 ingressi -  7 celle ]"
                TextBoxDTS200.Text = "[DVBS/S2-DVBT Transmod.]"
                TextBoxDM200.Text = "[Modulatore Digitale]"
                TextBoxAF35510L.Text = "[ +35dB - 5 ingressi - 10 celle ]"
                TextBoxDTS300.Text = "[ DVBS/S2-DVBT/C Transmod.]"
            Case Else
                TextBoxFP.Text = "OUT OF PRODUCTION"
                GroupBoxAF.Text = "Programmable amplifiers"
                GroupBoxPF.Text = "Programmable equalizers"
                GroupBoxMod.Text = "Modulation"
                TextBoxDTS300.Text = "[ PSK-CoFDM Transmod. compact]"
                TextBoxAF35510L.Text = "[ +35dB - 5 inputs - 10 cells ]"
                ' In the VELMENEX branch AF40510, FT310 and FT207 show different input and cell
                ' counts, and TextBoxFT410 is not assigned, so it keeps its designer text.
                If VERSIONE = "VELMENEX" Then
                    TextBoxAT50.Text = "[ +50dB - 6 inputs - 10 cells ]"
                    TextBoxAF40510.Text = "[ +40dB - 2 inputs - 10 cells ]"
                    TextBoxFT310.Text = "[ +5dB - 2 inputs - 10 cells ]"
                    TextBoxFT207.Text = "[ +5dB - 2 inputs -  6 cells ]"
                Else
                    TextBoxAF40510.Text = "[ +40dB - 5 inputs - 10 cells ]"
                    TextBoxFT410.Text = "[ +5dB - 4 inputs - 10 cells ]"
                    TextBoxFT310.Text = "[ +5dB - 3 inputs - 10 cells ]"
                    TextBoxAT50.Text = "[ +50dB - 6 inputs - 10 cells ]"
                    TextBoxFT207.Text = "[ +5dB - 2 inputs -  7 cells ]"
                End If
                TextBoxDTS200.Text = "[DVBS/S2-DVBT Transmod.]"
                TextBoxDM200.Text = "[Digital Modulator]"
                TextBoxDTS300.Text = "[DVBS/S2-DVBT/C Transmod.]"

        End Select
        PictureBoxLogo.Image = FRONTLOGO
    End Sub

    Private Sub ButtonBACK_MouseEnter(sender As Object, e As EventArgs) Handles ButtonBACK.MouseEnter
        Me.Cursor = Cursors.Hand
        ButtonBACK.FlatStyle = FlatStyle.Popup

        ' Three languages are handled here, compared with the two in the Load handler.
        Select Case language
            Case "ITA"
                TextBoxMSG.Text = "INDIETRO"
            Case "FRA"
                TextBoxMSG.Text = "RETOUR"
            Case Else
                TextBoxMSG.Text = "BACK"
        End Select


    End Sub

    Private Sub ButtonAT50_Click(sender As Object, e As EventArgs) Handles ButtonAT50.Click
        ' This handler stores only the settings code and does not set product or SemaforoMaschera,
        ' unlike most other product buttons.
        My.Settings.PRODOTTO = "AT50V01"
            Try
                FormAT50_Main.Show()
            Catch ex As Exception
                MsgBox("LAYOUT ERROR")
            End Try

            ' Runs whether or not Show threw, so this window closes even after the LAYOUT ERROR
            ' message.
            Me.Close()
    End Sub

    Private Sub ButtonBACK_Click(sender As Object, e As EventArgs) Handles ButtonBACK.Click
        FormSplash.Show()
        Me.Close()
    End Sub

    Private Sub ButtonAF40510_Click(sender As Object, e As EventArgs) Handles ButtonAF40510.Click
        ' Several devices share FormAT40_Main under product "AT40"; only the PRODOTTO code tells
        ' the variants apart.
        product = "AT40"
        My.Settings.PRODOTTO = "AF40510V02"
        ' Raised just before Show and lowered right after it, so the flag is True only while
        ' FormAT40_Main loads inside this call.
        SemaforoMaschera = True
        FormAT40_Main.Show()
        SemaforoMaschera = False
        Me.Close()
    End Sub

    Private Sub ButtonAF35510L_Click(sender As Object, e As EventArgs) Handles ButtonAF35510L.Click
        product = "AT40"
        My.Settings.PRODOTTO = "AF35510LV01"
        SemaforoMaschera = True
        FormAT40_Main.Show()
        SemaforoMaschera = False
        Me.Close()
    End Sub

    Private Sub ButtonFT410_Click(sender As Object, e As EventArgs) Handles ButtonFT410.Click
        product = "AT40"
        My.Settings.PRODOTTO = "FT410V01"
        SemaforoMaschera = True
        FormAT40_Main.Show()
        SemaforoMaschera = False
        Me.Close()
    End Sub

    Private Sub ButtonFT310_Click(sender As Object, e As EventArgs) Handles ButtonFT310.Click
        product = "AT40"
        My.Settings.PRODOTTO = "FT310V02"
        SemaforoMaschera = True
        FormAT40_Main.Show()
        SemaforoMaschera = False
        Me.Close()
    End Sub

    Private Sub ButtonFT207_Click(sender As Object, e As EventArgs) Handles ButtonFT207.Click
        product = "AT40"
        My.Settings.PRODOTTO = "FT207V01"
        SemaforoMaschera = True
        FormAT40_Main.Show()
        SemaforoMaschera = False
        Me.Close()
    End Sub

    Private Sub ButtonDTS200_Click(sender As Object, e As EventArgs) Handles ButtonDTS200.Click
        ' DTS200 sets neither product nor SemaforoMaschera, and its Show call is not wrapped in
        ' Try.
        My.Settings.PRODOTTO = "DTS200V01"
        FormDTS200_Main.Show()
        Me.Close()
    End Sub

    Private Sub ButtonDM200_Click(sender As Object, e As EventArgs) Handles ButtonDM200.Click
        product = "DM200"
        My.Settings.PRODOTTO = "DM200V01"
        SemaforoMaschera = True
        FormDM200_Main.Show()
        SemaforoMaschera = False
        Me.Close()
    End Sub


    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Only TextBoxAF35 is tested, and all three boxes are set together, so they blink in step.
        ' An empty box becomes "NEW"; any other content, including "NEW", becomes empty.
        If TextBoxAF35.Text = "" Then
            TextBoxAF35.Text = "NEW"
            TextBoxDTS3.Text = "NEW"
            TextBoxDM2.Text = "NEW"
        Else
            TextBoxAF35.Text = ""
            TextBoxDTS3.Text = ""
            TextBoxDM2.Text = ""
        End If
    End Sub

    Private Sub FormProdottiV2_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Stopped here so the blinking timer does not keep running after the window is closing.
        Timer1.Stop()
    End Sub

    Private Sub ButtonDTS300_Click(sender As Object, e As EventArgs) Handles ButtonDTS300.Click
        product = "DTS300"
        My.Settings.PRODOTTO = "DTS300V01"
        Try
            ' Cleared before the DTS300 form is shown, so the form starts from loaded = False.
            loaded = False
            FormDTS300_Main.Show()
        Catch ex As Exception
            MsgBox("LAYOUT ERROR")
        End Try
        Me.Close()
    End Sub

    Private Sub ButtonAS35510SAW_Click(sender As Object, e As EventArgs) Handles ButtonAS35510SAW.Click
        product = "AT40"
        ' Same pattern as the other AT40 variants, using its own PRODOTTO code.
        My.Settings.PRODOTTO = "AS35510SAWV01"
        SemaforoMaschera = True
        FormAT40_Main.Show()
        SemaforoMaschera = False
        Me.Close()
    End Sub

    Private Sub ButtonAF35510SAW_Click(sender As Object, e As EventArgs) Handles ButtonAF35510SAW.Click
        product = "AT40"
        My.Settings.PRODOTTO = "AF35510SAWV01"
        SemaforoMaschera = True
        FormAT40_Main.Show()
        SemaforoMaschera = False
        Me.Close()
    End Sub

    Private Sub ButtonFT410SAW_Click(sender As Object, e As EventArgs) Handles ButtonFT410SAW.Click
        product = "AT40"
        My.Settings.PRODOTTO = "FT410SAWV01"
        SemaforoMaschera = True
        FormAT40_Main.Show()
        SemaforoMaschera = False
        Me.Close()
    End Sub

End Class
