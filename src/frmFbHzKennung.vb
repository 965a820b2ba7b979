''' <summary>
''' Start form launched by Main; the consent button shows mdlFormen's frmFbHzNutzerdatenDialog,
''' while the end button closes this form and then stops the whole program with End.
''' </summary>
Public Class frmFbHzKennung

    Public Shared Sub Main()
        ' Hauptformular
        Application.Run(New frmFbHzKennung())

    End Sub 'Main

    Private Sub btnEinverstand_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEinverstand.Click
        mdlFormen.frmFbHzNutzerdatenDialog.Show()
    End Sub

    Private Sub btnEnde_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEnde.Click
        Me.Close()
        End
    End Sub
End Class
