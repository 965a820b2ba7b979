''' <summary>
''' Collects one meander loop's connection length, bend count and valve or fitting sizes, then
''' computes and stores that loop's hydraulic values. The manufacturer list reveals a part list.
''' Picking a part fills the valve or fitting box, sets ValveFactor and writes a reference diameter
''' into DiameterTable at row CurrentIndex. The button click checks the numeric fields, reads those
''' diameters back to count sizes, calls Zeta and hands over to Mäander. Mäander copies results into
''' the per-loop arrays at CurrentIndex and zeroes the accumulators.
''' </summary>
Public Class frmMäanRohr

    ''' <summary>
    ''' Validates connection length and bend count, records the chosen valve and fitting sizes for
    ''' the current loop, then runs Mäander. A failed check exits before anything is recorded, with
    ''' focus on the field to correct.
    ''' </summary>
    Private Sub btnHydrauMäan_Click(ByVal sender As Object, _
            ByVal e As System.EventArgs) Handles btnHydrauMäan.Click

        'Felddatentest
        If (IsNumeric(txtAnbindm.Text) And txtAnbindm.Text <> "" _
        And Val(txtAnbindm.Text) > 0.9 And Val(txtAnbindm.Text) < 20.1) Then
            gRlgAnbd = txtAnbindm.Text
            gRlgAnbMäan(CurrentIndex) = gRlgAnbd
        Else
            ' Both bounds are exclusive, so 0.9 and 20.1 are rejected while 0.95 and 20.05 pass.
            MsgBox("Nur Zahlen zwischen 1 und 20 eingeben", _
            MsgBoxStyle.Information, "Eingabeberichtigung")
            txtAnbindm.Focus()
            Exit Sub
        End If

        ' Same pattern as above: accepted range is above 0.9 and below 25.1. Both fields are
        ' checked before the valve and fitting are counted, so a corrected entry counts them once.
        If IsNumeric(txtBog.Text) And txtBog.Text <> "" _
        And Val(txtBog.Text) > 0.9 And Val(txtBog.Text) < 25.1 Then
            BendCount = txtBog.Text

        Else
            MsgBox("Nur Zahlen zwischen 1 und 25 eingeben", _
            MsgBoxStyle.Information, "Eingabeberichtigung")
            txtBog.Focus()
            Exit Sub
        End If

        ' Each block reads the column of its own entry: the valves write columns 0 (DN 15) and
        ' 1 (DN 10), the fittings columns 2 and 3.
        If txtVent.Text <> "" Then
            ' Any text other than "15" selects column 1. The cell's value decides the counter, not
            ' the text. For example, after "Ventil DN 10" column 1 holds 12.5, so
            ' Valve10MeanderCount rises by one and gAnschlMäan gets 10. A cell holding neither
            ' value changes no counter.
            If txtVent.Text = "15" Then DiameterIndex = 0 Else DiameterIndex = 1
            If DiameterTable(CurrentIndex, DiameterIndex) = 15.75 Then
                Valve15MeanderCount = Valve15MeanderCount + 1
                gAnschlMäan(CurrentIndex) = 15
            End If
            If DiameterTable(CurrentIndex, DiameterIndex) = 12.5 Then
                Valve10MeanderCount = Valve10MeanderCount + 1
                gAnschlMäan(CurrentIndex) = 10
            End If
            ' Zeta runs once per filled box, so it runs twice when both a valve and a fitting are
            ' set.
            Call Zeta()
        End If

        If txtVerschr.Text <> "" Then
            If txtVerschr.Text = "15" Then DiameterIndex = 2 Else DiameterIndex = 3
            If DiameterTable(CurrentIndex, DiameterIndex) = 15.75 Then
                ' Fittings raise the same per-size counters as valves, so each counter totals both
                ' kinds, while the fitting size goes to gAnschl1Mäan.
                Valve15MeanderCount = Valve15MeanderCount + 1
                gAnschl1Mäan(CurrentIndex) = 15
            End If
            If DiameterTable(CurrentIndex, DiameterIndex) = 12.5 Then
                Valve10MeanderCount = Valve10MeanderCount + 1
                gAnschl1Mäan(CurrentIndex) = 10
            End If
            Call Zeta()
        End If
        If CircuitIndex > -1 Then txtAnbindm.Focus()
        Call Mäander()
    End Sub

    ''' <summary>
    ''' Item order fixes the indices 0 to 3 the part handlers switch on: valve DN 15, valve DN 10,
    ''' fitting DN 15, fitting DN 10.
    ''' </summary>
    Private Sub frmMäanRohr_Load(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles MyBase.Load
        cbArmatur.Items.Add("Heimeier")
        cbArmatur.Items.Add("NMG")
        cbHeim.Items.Add("Fb-Ventil DN 15")
        cbHeim.Items.Add("Ventil DN 10")
        cbHeim.Items.Add("Verschraubung DN 15")
        cbHeim.Items.Add("Verschraubung DN 10")
        cbNMG.Items.Add("Ventil DN 15")
        cbNMG.Items.Add("Ventil DN 10")
        cbNMG.Items.Add("Verschraubung DN 15")
        cbNMG.Items.Add("Verschraubung DN 10")
    End Sub

    Private Sub cbArmatur_SelectedIndexChanged(ByVal sender As Object, _
        ByVal e As System.EventArgs) Handles cbArmatur.SelectedIndexChanged

        ' Neither case hides the other list, and with no selection (-1) no list changes.
        Select Case cbArmatur.SelectedIndex
            Case 0
                cbArmatur.Text = "Heimeier"
                cbHeim.Visible = True
            Case 1
                cbArmatur.Text = "NMG"
                cbNMG.Visible = True
        End Select
        cbArmatur.Refresh()
        cbArmatur.ResetText()
    End Sub

    Private Sub cbHeim_SelectedIndexChanged _
    (ByVal sender As Object, ByVal e As System.EventArgs) Handles cbHeim.SelectedIndexChanged
        ' Each part writes 15.75 for DN 15 or 12.5 for DN 10 into its own column, which the click
        ' handler matches exactly to count sizes.
        Select Case cbHeim.SelectedIndex
            Case 0
                cbHeim.Text = "Fb-Ventil DN 15"
                txtVent.Text = "15"
                ' ValveFactor keeps only the last pick, so a valve followed by a fitting leaves
                ' the fitting's factor.
                ValveFactor = 1.7
                DiameterTable(CurrentIndex, 0) = 15.75
                DiameterIndex = 0
            Case 1
                cbHeim.Text = "Ventil DN 10"
                txtVent.Text = "10"
                ValveFactor = 1.17
                DiameterTable(CurrentIndex, 1) = 12.5
                DiameterIndex = 1

            Case 2
                cbHeim.Text = "Verschraubung DN 15"
                txtVerschr.Text = "15"
                ValveFactor = 1.31
                DiameterTable(CurrentIndex, 2) = 15.75
                DiameterIndex = 2

            Case 3
                cbHeim.Text = "Verschraubung DN 10"
                txtVerschr.Text = "10"
                ValveFactor = 1.31
                DiameterTable(CurrentIndex, 3) = 12.5
                DiameterIndex = 3
        End Select
        cbHeim.Refresh()
        cbHeim.ResetText()
    End Sub

    Private Sub cbNMG_SelectedIndexChanged _
    (ByVal sender As Object, ByVal e As System.EventArgs) Handles cbNMG.SelectedIndexChanged
        ' Uses the same columns and diameters as the Heimeier list, with different factors, e.g.
        ' 1.3 for the DN 10 valve against 1.17.
        Select Case cbNMG.SelectedIndex
            Case 0
                cbNMG.Text = "Ventil DN 15"
                txtVent.Text = "15"
                ValveFactor = 1.7
                DiameterTable(CurrentIndex, 0) = 15.75
                DiameterIndex = 0
            Case 1
                cbNMG.Text = "Ventil DN 10"
                txtVent.Text = "10"
                ValveFactor = 1.3
                DiameterTable(CurrentIndex, 1) = 12.5
                DiameterIndex = 1
            Case 2
                cbNMG.Text = "Verschraubung DN 15"
                txtVerschr.Text = "15"
                ValveFactor = 1.45
                DiameterTable(CurrentIndex, 2) = 15.75
                DiameterIndex = 2
            Case 3
                cbNMG.Text = "Verschraubung DN 10"
                txtVerschr.Text = "10"
                ValveFactor = 1.4
                DiameterTable(CurrentIndex, 3) = 12.5
                DiameterIndex = 3
        End Select
        cbNMG.Refresh()
        cbNMG.ResetText()
    End Sub

    Public Sub Mäander()
        txtAnbindm.Text = ""
        txtAnbindm.Focus()
        ' The running length is zeroed at the end of this method.
        gRlMäan = gRlMäan + gLänge
        gRLgMäan(CurrentIndex) = gRlMäan
        ' Example: gQMäan 930.4 gives 930.4 / 9.304 = 100, then 0.1, the value gVolum holds while
        ' the routines below are called.
        gVolum = gQMäan(CurrentIndex) / 9.304 / 1000
        gVolMäan(CurrentIndex) = gVolum
        Call RohrLg()
        Call BogMäan()
        Call Zethawerte()
        ' CircuitIndex selects the gSumZetha column, so it must be a valid index here.
        gMäanSumZetha(CurrentIndex) = gSumZetha(CurrentIndex, CircuitIndex)
        Call WichtWasser()
        Call RohrWiderstandswert()
        Call RohrWiderstand()
        gPMäan(CurrentIndex) = ResistancePerMetre
        gMäanRr(CurrentIndex) = TotalPipeResistance
        gRInhMäan(CurrentIndex) = WaterContent
        gRlgAnbMäan(CurrentIndex) = gRlgAnbd
        ' Multiplying by 1000 undoes the earlier division, leaving gQMäan / 9.304 (100 in the
        ' example).
        gVolMäan(CurrentIndex) = gVolMäan(CurrentIndex) * 1000
        ' Zeroing these accumulators keeps this loop's values out of the next one.
        ZetaSum = 0
        DiameterIndex = 0
        gRlMäan = 0
        gBogMäan = 0
        frmMäanRohrDialog.Close()
    End Sub

End Class
