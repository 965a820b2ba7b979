''' <summary>
''' The start window (frmFbHzBildDialog). Vergleich shows btnLesen and starts tmTimer2 once the
''' licence file has been read.
''' </summary>
Public Class SplashForm

    Private Sub tmTimer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmTimer2.Tick
        ' One tick only: the start window steps aside for the project data form.
        tmTimer2.Stop()
        Me.Hide()
        Titelblatt()
    End Sub

    Private Sub btnLesen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLesen.Click
        ' Modal, so closing hides the window and it can be opened again.
        frmFbHzBetriebsanlDialog.ShowDialog()
    End Sub

End Class
