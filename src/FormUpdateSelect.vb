''' <summary>
''' Offers two update choices. ButtonUC shows FormUpdate, hides this form and waits for FormUpdate
''' to be hidden, while ButtonFLASH also sets semaforoUpdateEN5520 and semaforoUpdateBCM4554 to
''' True. Every button, Back included, sets semaforoEsciDaCiclo and semaforoEsciDaCiclo4554 to True
''' before closing.
''' </summary>
Public Class FormUpdateSelect

    Private Sub FormUpdateSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.ButtonUC.BackgroundImage = Immagini.IMG_UPDT_UC
        Me.ButtonFLASH.BackgroundImage = Immagini.IMG_UPDT_FLASH



        Me.ButtonUC.Text = ""
        Me.ButtonFLASH.Text = ""

        Me.ButtonBack.Image = Immagini.IMG_BACK
        Me.ButtonBack.Text = ""

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUC.Click
        FormUpdate.Show()
        Me.Visible = False

        ' Polls with DoEvents so the UI keeps handling messages while FormUpdate is visible. The
        ' handler, and so the flag setting and Close below, runs on only once FormUpdate is no
        ' longer visible.
        While FormUpdate.Visible = True
            System.Windows.Forms.Application.DoEvents()
        End While

        semaforoEsciDaCiclo = True
        semaforoEsciDaCiclo4554 = True
        Me.Close()
    End Sub

    Private Sub ButtonBack_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBack.Click

        semaforoEsciDaCiclo = True
        semaforoEsciDaCiclo4554 = True
        Me.Close()

    End Sub


    Private Sub ButtonFLASH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonFLASH.Click

        semaforoEsciDaCiclo = True
        semaforoEsciDaCiclo4554 = True
        semaforoUpdateEN5520 = True
        semaforoUpdateBCM4554 = True
        Me.Close()
    End Sub
End Class
