''' <summary>
''' Opened by mdlAnzeig.Vergleich when the circuit's loss is over 100 mb; TextBox1 holds the
''' question. Vergleich counts the dialog in SplitDialogCount once it closes.
''' </summary>
Public Class frmTeilFl

    Private Sub btnJa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnJa.Click
        ' ErgebnisZeig takes the split path from now on; each part is entered with + and
        ' computed with >.
        SplitMode = 1
        With frmFussbodHzDialog
            .Label18.Text = "Teilflächen eingeben (m²)"
            .Label18.Visible = True
            .Label21.Visible = True
            .Label22.Visible = True
            .txtFläche2.Visible = True
            .btnFlächen.Visible = True
            .txtFläche2.Focus()
        End With
        Me.Close()
    End Sub

    Private Sub btnNein_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNein.Click
        ' The room stays one area: after Vergleich's count the counter is back at 0, so
        ' ErgebZeig adds the room to the report.
        SplitDialogCount = -1
        frmFussbodHzDialog.btnFertig.Visible = True
        Me.Close()
    End Sub

End Class
