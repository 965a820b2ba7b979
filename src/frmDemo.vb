''' <summary>
''' The demo notice that DemoGrenze shows modally from the third start on.
''' </summary>
Public Class frmDemo

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

End Class
