' Collects the length and width of each part of a room, checks them, and hands them through the
' shared values gLänge and gBreite to Raumberechnung. On finishing, the total in gAges is shown on
' the floor heating form, stored for the current room, and reset.
Option Strict On
Public Class frmFlächenBerech

    Private Sub btnNächsteFl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNächsteFl.Click
        '-----------------------------------------------------------------------------------------------
        '     '''IsNumeric Funktion, ob Eingabe Numerisch ist (Richtig)
        '-----------------------------------------------------------------------------------------------
        If IsNumeric(txtLänge.Text) And txtLänge.Text <> "" AndAlso CDec(txtLänge.Text) > 0.1 AndAlso CDec(txtLänge.Text) < 30.1 Then
            gLänge = CDec(txtLänge.Text)
        Else
            MsgBox("Nur Zahlen zwischen 0,1 und 30 eingeben", MsgBoxStyle.Information, "Eingabeberichtigung")
            txtLänge.Focus()
            ' Leaving here skips Raumberechnung, so a rejected part is not counted.
            Return
        End If
        '-----------------------------------------------------------------------------------------------
        '     '''IsNumeric Funktion, ob Eingabe Numerisch ist (Richtig)
        '-----------------------------------------------------------------------------------------------
        If IsNumeric(txtBreite.Text) And txtBreite.Text <> "" AndAlso CDec(txtBreite.Text) > 0.1 AndAlso CDec(txtBreite.Text) < 30.1 Then
            gBreite = CDec(txtBreite.Text)
        Else
            MsgBox("Nur Zahlen zwischen 0,1 und 30 eingeben", MsgBoxStyle.Information, "Eingabeberichtigung")
            txtBreite.Focus()
            ' gLänge is already updated by this point, but no part is counted until both values
            ' pass.
            Exit Sub
        End If
        Raumberechnung()
        ' Clearing both boxes keeps Fertig from adding the same part a second time.
        txtLänge.Text = ""
        txtBreite.Text = ""
        txtLänge.Focus()

    End Sub

    Private Sub btnFertig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFertig.Click

        ' The last part is added without the range check, unless Nächste Fläche has already added
        ' it and cleared both boxes.
        If txtLänge.Text <> "" Or txtBreite.Text <> "" Then
            gLänge = CDec(CSng(txtLänge.Text))
            gBreite = CDec(CSng(txtBreite.Text))
            Raumberechnung()
        End If
        frmFlächenBerechDialog.Close()
        ' Only the formatted text goes to the dialog; the decimal value itself is kept in gRFläch.
        frmFussbodHzDialog.txtRaumFläche.Text = Format(gAges, "##0.00#")
        gRFläch(CurrentIndex) = gAges
        ' Resetting gAges lets the next room start its total from zero.
        gAges = 0.0
    End Sub

End Class
