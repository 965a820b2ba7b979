''' <summary>
''' Asks for the flow temperature when btnGebäude_Click finds its field empty. The 45–60 check
''' stays in btnGebäude_Click.
''' </summary>
Public Class frmVorl

    Private Sub btnWeiter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnWeiter.Click
        frmFussbodHzDialog.txtdVorlauf.Text = txtVorlauf.Text
        Me.Close()
    End Sub

End Class
