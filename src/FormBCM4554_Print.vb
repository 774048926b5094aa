' Builds a printable summary form: on load it fills the header boxes with localized labels and
' today's date, copies the main form's GroupBoxMain into PictureBoxCFG, and wires the two custom
' buttons. The print button opens PrintDialog1 and prints. QueryPageSettings sets landscape with
' 10-unit margins, then PrintPage scales and centres the bitmap from GetFormImage onto one page.
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Public Class FormBCM4554_Print

    Private SizeButton As Point
    Private StartPoint As Point

    Public ButtonPRINT2 As LEM_Button
    Public ButtonINDIETRO2 As LEM_Button


    Private Sub FormBCM4554_Print_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        TextBoxCLIENTE.Text = TestoLingua.T_CLIENTE
        TextBoxINSTALL.Text = TestoLingua.T_INSTALLATORE
        TextBoxLUOGO.Text = TestoLingua.T_LUOGO
        TextBoxNOTE.Text = TestoLingua.T_NOTE

        TextBoxData.Text = Today.Date
        ' Both buttons are public fields set from outside this form, so they must exist before
        ' Load runs.
        GroupBoxButtons.Controls.Add(ButtonPRINT2)
        GroupBoxButtons.Controls.Add(ButtonINDIETRO2)
        AddHandler ButtonPRINT2.EventoControlloCLIKKO, AddressOf GestioneEventoPulsantePRINT2
        AddHandler ButtonINDIETRO2.EventoControlloCLIKKO, AddressOf GestioneEventoPulsanteINDIETRO2


        ' The snapshot is taken once at load, so later changes on the main form do not appear
        ' here.
        Dim bm As New Bitmap(FormBCM4554_Main.GroupBoxMain.Width, FormBCM4554_Main.GroupBoxMain.Height)
        FormBCM4554_Main.GroupBoxMain.DrawToBitmap(bm, New Rectangle(0, 0, bm.Width, bm.Height))
        PictureBoxCFG.Image = bm  

    End Sub


    Private Sub GestioneEventoPulsanteINDIETRO2(ByVal sender As System.Object)
        Try
            Me.Close()
        Catch ex As Exception
        End Try


    End Sub

    Private Sub GestioneEventoPulsantePRINT2(ByVal sender As System.Object)

        Try
            If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The buttons are hidden before printing so they are not visible when PrintPage
                ' captures this form.
                ButtonPRINT2.Visible = False
                ButtonINDIETRO2.Visible = False
                PrintDocument1.Print()
            End If
        Catch ex As Exception
            MsgBox(TestoLingua.T_NOPRINT, MsgBoxStyle.Exclamation)
        Finally
            ' Finally closes the form on every path, including a cancelled dialog or a print
            ' failure.
            Me.Close()
        End Try
        
    End Sub

    Private Sub pdocForm_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim bm As Bitmap = GetFormImage(Me, False)

        PrepareGraphics(e, bm)

        e.Graphics.DrawImage(bm, 0, 0, bm.Width, bm.Height)
        bm.Dispose()

        ' Everything fits on one scaled page, so no further pages are requested.
        e.HasMorePages = False
    End Sub
    Private Sub PrepareGraphics(ByVal e As PrintPageEventArgs, ByVal bm As Bitmap)
        Dim bmSideRatio As Double = bm.Width / bm.Height
        Dim paperSideRatio As Double = e.MarginBounds.Width / e.MarginBounds.Height

        Dim scale As Single
        ' For example, with margin bounds of 1080x830 and an 800x500 bitmap, 1.6 > 1.30, so scale
        ' = 1080/800 = 1.35. The scaled height is 675, which leaves top = 10 + (830-675)/2 = 87.5.
        If bmSideRatio > paperSideRatio Then
            scale = e.MarginBounds.Width / bm.Width
        Else
            scale = e.MarginBounds.Height / bm.Height
        End If

        e.Graphics.ScaleTransform(scale, scale)

        Dim scaledWidth As Single = bm.Width * scale
        Dim scaledHeight As Single = bm.Height * scale

        Dim left As Single = e.MarginBounds.X + _
            ((e.MarginBounds.Width - scaledWidth) / 2)
        Dim top As Single = e.MarginBounds.Y + _
            ((e.MarginBounds.Height - scaledHeight) / 2)

        ' Append applies the translation after the scaling, so left and top stay in page units and
        ' are not divided by scale.
        e.Graphics.TranslateTransform(left, top, MatrixOrder.Append)
    End Sub

    Private Sub pdocForm_QueryPageSettings( _
    ByVal sender As Object, _
    ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) _
    Handles PrintDocument1.QueryPageSettings

        ' Base on the form you want to print,  
        ' chose orientation portrait or Landscape
        e.PageSettings.Landscape = True
        ' Specify a margin here (1 = 1/100 inch = page unit)
        e.PageSettings.Margins.Top = 10
        e.PageSettings.Margins.Bottom = 10
        e.PageSettings.Margins.Left = 10
        e.PageSettings.Margins.Right = 10

    End Sub


End Class
