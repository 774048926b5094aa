''' <summary>
''' The auto-level chart: FormAT40_Main fills Chart1 with one chart area and series per input while
''' it measures, then shows ButtonOK and waits until this form is no longer visible.
''' </summary>
Public Class FormGrafico

    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        Me.Close()
    End Sub

End Class
