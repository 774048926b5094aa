''' <summary>
''' A borderless yes/no dialog: each of its two button pairs closes it with Yes or No as the result,
''' while a combo box and a separate button write choices into shared VarGlobali fields.
''' </summary>
Public Class DialogMsgBOX

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click, ButtonSI.Click
        ' OK_Button and ButtonSI both route here, so either one gives the caller Yes.
        Me.DialogResult = Windows.Forms.DialogResult.Yes
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click, ButtonNO.Click
        Me.DialogResult = Windows.Forms.DialogResult.No
        Me.Close()
    End Sub

    Private Sub DialogMsgBOX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        OK_Button.Text = TestoLingua.T_YES
        Cancel_Button.Text = TestoLingua.T_NO
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
    End Sub

    Private Sub ComboBoxTarget_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxTarget.SelectedIndexChanged
        ' Stores the zero-based selected position, and CUShort throws an OverflowException when
        ' nothing is selected and SelectedIndex is -1.
        VarGlobali.LivelloImpostato = CUShort(ComboBoxTarget.SelectedIndex)
    End Sub


    Private Sub ButtonAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAnnulla.Click
        ' Only raises the flag, and the dialog stays open with its result unchanged.
        VarGlobali.AnnullaAutoSel = True
    End Sub
End Class
