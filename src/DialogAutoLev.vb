' Dialog whose OK and Cancel buttons set the matching DialogResult before closing, so the caller
' learns the choice from ShowDialog; in debug mode it also shows a checkbox that drives the shared
' dCSS.SemaforoMessaggi flag.
Imports System.Windows.Forms

Public Class DialogAutoLev

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub DialogAutoLev_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Only this branch changes visibility, so outside debug mode these three controls keep the
        ' visibility they were created with.
        If VarGlobali.DEBUG Then
            Me.CheckBox1.Visible = True
            Me.ComboBoxTarget.Visible = True
            Me.Label1.Visible = True
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Each toggle overwrites whatever value other code last gave dCSS.SemaforoMessaggi.
        If Me.CheckBox1.Checked = True Then
            dCSS.SemaforoMessaggi = True
        Else
            dCSS.SemaforoMessaggi = False
        End If

    End Sub
End Class
