''' <summary>
''' Collects a floor build-up for the current room (CurrentIndex) in three steps, screed, then
''' ceiling layers, then covering, and then starts the heating calculation. Each add step takes the
''' conductivity, material name and thickness from the combo index. It writes one row at LayerRow
''' into the shared per-room arrays and calls WärmeFb. The step's closing button copies
''' FloorResistanceTotal into gSkpa and a per-section array (FloorResistances, gSkpaDe or gSkpaBel),
''' then zeroes it so each section is summed on its own. Buttons are shown and hidden to keep that
''' order. btnWärmeWeiter_Click resets the combos and runs the follow-on routines, where RSteuerung
''' and MäaSteuerung derive pipe spacings and lengths.
''' </summary>
Public Class frmWärmeDurchgang
    ''' <summary>
    ''' The Select Case blocks in FbAddieren, DeAddieren and AddBelag key on the order of these
    ''' items, so inserting or reordering an entry changes which conductivity and name a choice
    ''' gets.
    ''' </summary>
    Private Sub frmWärmeDurchgang_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        cbFussboden.Items.Add("Estrich")
        cbFussboden.Items.Add("Anhydrit-Estrich")

        cbBelag.Items.Add("Mörtelbett")
        cbBelag.Items.Add("Kleber")
        cbBelag.Items.Add("Fliesen,Keramik")
        cbBelag.Items.Add("PVC-Belag")
        cbBelag.Items.Add("Teppich")
        cbBelag.Items.Add("Parkett(Hartholz)")
        cbBelag.Items.Add("Marmor, Granit")
        cbBelag.Items.Add("Solenhofernerplatten")

        cbDecke.Items.Add("PU-Schaum")
        cbDecke.Items.Add("Styrophor")
        cbDecke.Items.Add("PVC-Folie")
        cbDecke.Items.Add("Beton")
        cbDecke.Items.Add("Gipsputz")
        cbDecke.Items.Add("Gipskarton")

    End Sub
    Private Sub btnFBAufbau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFBAufbau.Click
        ' Val reads only up to a decimal comma, so only the whole-number part is range-checked;
        ' e.g. "39,9" gives 39 and is rejected, while "100,9" gives 100 and passes.
        If IsNumeric(txtStärke.Text) And txtStärke.Text <> "" And Val(txtStärke.Text) > 39 And Val(txtStärke.Text) < 100.1 Then
            LayerThicknessGrid(CurrentIndex, LayerIndex) = txtStärke.Text
        Else
            MsgBox("Nur Zahlen zwischen 40 und 100 eingeben", MsgBoxStyle.Information, "Eingabeberichtigung")
            txtStärke.Focus()
            Exit Sub
        End If
        FbAddieren()
        ' The screed total is read only after FbAddieren has run, and it is zeroed at the end of
        ' this handler so the next section starts from 0.
        gSkpa = FloorResistanceTotal
        FloorResistances(CurrentIndex) = gSkpa


        ' With CeilingTakenOver above 0 the ceiling step is skipped and the dialog goes straight to the
        ' floor covering.
        If CeilingTakenOver > 0 Then
            cbBelag.Refresh()
            cbBelag.ResetText()
            cbDecke.Refresh()
            cbDecke.ResetText()
            cbFussboden.Refresh()
            cbFussboden.ResetText()
            btnDeAufbau.Visible = False
            btnDeAddieren.Visible = False
            cbDecke.Visible = False
            btnBelagAddieren.Visible = True
            btnBelag.Visible = False
            cbBelag.Visible = True
            cbFussboden.Visible = False
            btnFBAufbau.Visible = False
            ' Covering rows follow the ceiling rows already recorded. Example: LayerRow 1 after
            ' the screed plus CeilingLayerCount 2 gives row 3.
            LayerRow = LayerRow + CeilingLayerCount
        Else
            ' Otherwise the ceiling step comes next, and btnDeAufbau reappears only after the
            ' first ceiling layer has been added.
            cbDecke.Visible = True
            cbFussboden.Visible = False
            btnFBAufbau.Visible = False
            btnDeAddieren.Visible = True
            cbBelag.Visible = False
            btnBelag.Visible = False
        End If
        gWärmewiderstand = ""
        FloorResistanceTotal = 0

    End Sub
    ''' <summary>
    ''' Records the screed as row 0: LayerRow is forced to 0, so repeating this step overwrites that
    ''' row, and LayerRow ends at 1 for the next section. If nothing is selected (SelectedIndex -1),
    ''' no case runs and row 0 is built from the LayerIndex left over from before.
    ''' </summary>
    Private Sub FbAddieren()
        Select Case cbFussboden.SelectedIndex
            Case 0
                cbFussboden.Text = "Estrich            "
                ' Estrich uses slot 1 for conductivity, thickness and name; Anhydrit-Estrich uses
                ' slot 0.
                LayerConductivity(1) = 1.4
                LayerThicknessGrid(CurrentIndex, 1) = txtStärke.Text
                LayerIndex = 1
                MaterialGrid(CurrentIndex, 1) = "Estrich"
                MaterialIndex = 1
                cbFussboden.Select(1, 0)
            Case 1
                cbFussboden.Text = "Anhydrit-Estrich   "
                LayerConductivity(0) = 1.2
                LayerThicknessGrid(CurrentIndex, 0) = txtStärke.Text
                LayerIndex = 0
                MaterialGrid(CurrentIndex, 0) = "Anhydrit-Estrich"
                MaterialIndex = 0
                cbFussboden.Select(1, 0)
        End Select
        LayerRow = 0
        gMatl(CurrentIndex, LayerRow) = MaterialGrid(CurrentIndex, LayerIndex)
        ' The name is padded to 23 characters for aligned output; e.g. "Estrich" (7 characters)
        ' gives 16 and "Anhydrit-Estrich" (16) gives 7.
        MaterialPadWidths(CurrentIndex, LayerRow) = 23 - Len(gMatl(CurrentIndex, LayerRow))
        LayerThicknesses(CurrentIndex, LayerRow) = LayerThicknessGrid(CurrentIndex, LayerIndex)

        LayerRow += 1

        WärmeFb()

    End Sub
    ''' <summary>
    ''' Each call adds one ceiling layer at LayerRow, so repeated presses stack rows 1, 2 and so on
    ''' after the screed.
    ''' </summary>
    Private Sub DeAddieren()
        If CeilingTakenOver > 0 Then
            ' When CeilingTakenOver is above 0, rows restart from the position kept in CeilingLayerCount.
            LayerRow = CeilingLayerCount - 1
        End If
        Select Case cbDecke.SelectedIndex
            ' Here LayerIndex (10 to 15) selects the thickness and name columns, while
            ' MaterialIndex (8 to 13) equals the LayerConductivity slot; in this block the two
            ' numberings differ by 2.
            Case 0
                cbFussboden.Text = "PU-Schaumplatten"
                LayerConductivity(8) = 0.03
                LayerThicknessGrid(CurrentIndex, 10) = txtStärke.Text
                LayerIndex = 10
                MaterialGrid(CurrentIndex, 10) = "PU - Schaumplatten"
                MaterialIndex = 8
                cbDecke.Select(1, 0)
            Case 1
                cbFussboden.Text = "Styrophorplatten    "
                LayerConductivity(9) = 0.035
                LayerThicknessGrid(CurrentIndex, 11) = txtStärke.Text
                LayerIndex = 11
                MaterialGrid(CurrentIndex, 11) = "Styrophorplatten"
                MaterialIndex = 9
                cbDecke.Select(1, 0)
            Case 2
                cbFussboden.Text = "PVC-Folie              "
                LayerConductivity(10) = 0.23
                LayerThicknessGrid(CurrentIndex, 12) = txtStärke.Text
                LayerIndex = 12
                MaterialGrid(CurrentIndex, 12) = "PVC-Folie "
                MaterialIndex = 10
                cbDecke.Select(1, 0)
            Case 3
                cbFussboden.Text = "Beton                   "
                LayerConductivity(11) = 2.1
                LayerThicknessGrid(CurrentIndex, 13) = txtStärke.Text
                LayerIndex = 13
                MaterialGrid(CurrentIndex, 13) = "Beton"
                MaterialIndex = 11

                cbDecke.Select(1, 0)
            Case 4
                cbFussboden.Text = "Gipsputz                "
                LayerConductivity(12) = 0.35
                LayerThicknessGrid(CurrentIndex, 14) = txtStärke.Text
                LayerIndex = 14
                MaterialGrid(CurrentIndex, 14) = "Gipsputz"
                MaterialIndex = 12
                cbDecke.Select(1, 0)
            Case 5
                cbFussboden.Text = "Gipskartonplatten     "
                LayerConductivity(13) = 0.21
                LayerThicknessGrid(CurrentIndex, 15) = txtStärke.Text
                LayerIndex = 15
                MaterialGrid(CurrentIndex, 15) = "Gipskartonplatten"
                MaterialIndex = 13
                cbDecke.Select(1, 0)

        End Select
        TextBox1.Text = ""
        btnDeAufbau.Visible = False
        ' CeilingLayerCount counts ceiling layers and is raised before the pad width below uses it.
        CeilingLayerCount += 1
        gMatl(CurrentIndex, LayerRow) = MaterialGrid(CurrentIndex, LayerIndex)
        MaterialPadWidths(CurrentIndex, LayerRow) = 23 - Len(gMatl(CurrentIndex, LayerRow))
        LayerThicknesses(CurrentIndex, LayerRow) = LayerThicknessGrid(CurrentIndex, LayerIndex)

        ' Rounds to two decimals: 12.345 becomes Int(1234.5 + 0.5) / 100 = 12.35.
        LayerThicknesses(CurrentIndex, LayerRow) = Int(LayerThicknesses(CurrentIndex, LayerRow) * 100 + 0.5) / 100
        ' Thickness column padding for ceiling layers is stored at 28 plus the layer count, so the
        ' first ceiling layer uses slot 29 and the second uses 30.
        ColumnPadWidths(28 + CeilingLayerCount) = 10 - Len(LayerThicknesses(CurrentIndex, LayerRow))
        LayerRow += 1

        WärmeFb()

    End Sub
    ''' <summary>
    ''' Closes the ceiling section: its total goes to gSkpaDe for this room and FloorResistanceTotal
    ''' is zeroed, and the covering controls replace the ceiling controls.
    ''' </summary>
    Private Sub btnDeAufbau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeAufbau.Click
        gWärmewiderstand = ""
        TextBox1.Text = ""
        gSkpa = FloorResistanceTotal
        gSkpaDe(CurrentIndex) = gSkpa
        btnDeAufbau.Visible = False
        btnDeAddieren.Visible = False
        cbDecke.Visible = False
        btnBelagAddieren.Visible = True
        btnBelag.Visible = False
        cbBelag.Visible = True
        FloorResistanceTotal = 0


    End Sub
    ''' <summary>
    ''' Adds one covering layer, continuing from LayerRow as left by the earlier steps. Unlike
    ''' DeAddieren, it neither rounds the thickness nor sets ColumnPadWidths.
    ''' </summary>
    Private Sub AddBelag()
        Select Case cbBelag.SelectedIndex
            Case 0
                cbFussboden.Text = "Mörtelbett              "
                LayerConductivity(2) = 0.87
                LayerThicknessGrid(CurrentIndex, 2) = txtStärke.Text
                LayerIndex = 2
                MaterialGrid(CurrentIndex, 2) = "Mörtelbett"
                MaterialIndex = 2
                cbBelag.Select(1, 0)
            Case 1
                cbFussboden.Text = "Kleber                    "
                LayerConductivity(3) = 0.94
                LayerThicknessGrid(CurrentIndex, 3) = txtStärke.Text
                LayerIndex = 3
                MaterialGrid(CurrentIndex, 3) = "Kleber"
                MaterialIndex = 3
                cbBelag.Select(1, 0)
            Case 2
                cbFussboden.Text = "Fliesen, Keramik     "
                LayerConductivity(4) = 1.1
                LayerThicknessGrid(CurrentIndex, 4) = txtStärke.Text
                LayerIndex = 4
                MaterialGrid(CurrentIndex, 4) = "Fliesen, Keramik"
                MaterialIndex = 4
                cbBelag.Select(1, 0)
            Case 3
                cbFussboden.Text = "PVC-Belag             "
                LayerConductivity(5) = 0.23
                LayerThicknessGrid(CurrentIndex, 5) = txtStärke.Text
                LayerIndex = 5
                MaterialGrid(CurrentIndex, 5) = "PVC-Belag"
                MaterialIndex = 5
                cbBelag.Select(1, 0)
            Case 4
                cbFussboden.Text = "Teppichboden        "
                LayerConductivity(6) = 0.15
                LayerThicknessGrid(CurrentIndex, 6) = txtStärke.Text
                LayerIndex = 6
                MaterialGrid(CurrentIndex, 6) = "Teppichboden"
                MaterialIndex = 6
                cbBelag.Select(1, 0)

            Case 5
                cbFussboden.Text = "Parkett(Hartholz)   "
                LayerConductivity(7) = 0.202
                LayerThicknessGrid(CurrentIndex, 7) = txtStärke.Text
                LayerIndex = 7
                MaterialGrid(CurrentIndex, 7) = "Parkett(Hartholz"
                MaterialIndex = 7
                cbBelag.Select(1, 0)
            Case 6
                ' The last two entries break the pattern: they use thickness and name columns 8
                ' and 9 but conductivity slots 14 and 15, and MaterialIndex follows the
                ' conductivity slot.
                cbFussboden.Text = "Marmaor, Granit     "
                LayerConductivity(14) = 3.5
                LayerThicknessGrid(CurrentIndex, 8) = txtStärke.Text
                LayerIndex = 8
                MaterialGrid(CurrentIndex, 8) = "Marmor, Granit"
                MaterialIndex = 14
                cbBelag.Select(1, 0)
            Case 7
                cbFussboden.Text = "Solenhofnerplatten"
                LayerConductivity(15) = 2.3
                LayerThicknessGrid(CurrentIndex, 9) = txtStärke.Text
                LayerIndex = 9
                MaterialGrid(CurrentIndex, 9) = "Solenhofernerplatten"
                MaterialIndex = 15
                cbBelag.Select(1, 0)
        End Select
        TextBox1.Text = ""
        gMatl(CurrentIndex, LayerRow) = MaterialGrid(CurrentIndex, LayerIndex)
        MaterialPadWidths(CurrentIndex, LayerRow) = 23 - Len(gMatl(CurrentIndex, LayerRow))
        LayerThicknesses(CurrentIndex, LayerRow) = LayerThicknessGrid(CurrentIndex, LayerIndex)
        LayerRow += 1
        WärmeFb()
    End Sub
    ''' <summary>
    ''' Closes the covering section: its total goes to gSkpaBel, FloorResistanceTotal is zeroed, and
    ''' only btnWärmeWeiter is left to continue.
    ''' </summary>
    Private Sub btnBelag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBelag.Click

        gSkpa = FloorResistanceTotal
        gSkpaBel(CurrentIndex) = gSkpa
        FloorResistanceTotal = 0

        btnBelagAddieren.Visible = False
        btnBelag.Visible = False
        TextBox1.Text = ""

        btnWärmeWeiter.Visible = True
    End Sub
    Private Sub btnDeAddieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeAddieren.Click
        ' The lower bound is below zero, so a thickness of 0 passes. The range is checked on the
        ' value as it is stored, so a decimal comma counts.
        If IsNumeric(txtStärke.Text) And txtStärke.Text <> "" AndAlso CDbl(txtStärke.Text) > -0.05 AndAlso CDbl(txtStärke.Text) < 200.1 Then
            LayerThicknessGrid(CurrentIndex, LayerIndex) = txtStärke.Text
        Else
            MsgBox("Nur Zahlen zwischen 0,1 und 200 eingeben", MsgBoxStyle.Information, "Eingabeberichtigung")
            txtStärke.Focus()
            Exit Sub
        End If
        DeAddieren()
        btnDeAufbau.Visible = True
    End Sub
    Private Sub btnBelagAddieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBelagAddieren.Click
        ' Val truncates at a decimal comma, so "0,5" gives 0 and is rejected while "60,9" gives 60
        ' and passes.
        If IsNumeric(txtStärke.Text) And txtStärke.Text <> "" And Val(txtStärke.Text) > 0.9 And Val(txtStärke.Text) < 60.1 Then
            LayerThicknessGrid(CurrentIndex, LayerIndex) = txtStärke.Text
        Else
            MsgBox("Nur Zahlen zwischen 1 und 60 eingeben", MsgBoxStyle.Information, "Eingabeberichtigung")
            txtStärke.Focus()
            Exit Sub
        End If
        AddBelag()
        btnBelag.Visible = True
    End Sub
    Private Sub btnWärmeWeiter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWärmeWeiter.Click
        ' Beendet Fussboden-Berechnung und geht zum Vorlauf

        cbBelag.Select(1, 0)
        cbDecke.Select(1, 0)
        ' Selecting index 0 and then calling ResetText leaves all three lists with blank text for
        ' the next room.
        cbFussboden.SelectedIndex = 0
        cbBelag.SelectedIndex = 0
        cbDecke.SelectedIndex = 0
        cbFussboden.Select(1, 0)
        cbFussboden.Refresh()
        cbBelag.Refresh()
        cbDecke.Refresh()
        cbFussboden.ResetText()
        cbBelag.ResetText()
        cbDecke.ResetText()
        frmWärmeDurchgangDialog.TextBox1.Text = ""
        frmWärmeDurchgangDialog.Close()



        WandTemp()

        FbHzberech()

        ' Vorlauf runs only when gdVorl is 0. The given spacing is then shown and stored as this
        ' room's spacing, and RSteuerung later reads it as the previous spacing.
        If gdVorl = 0 Then

            Vorlauf()
            ' The same value is shown in txtRaFb and kept as the room's pipe spacing.
            frmFussbodHzDialog.txtRaFb.Text = GivenPipeSpacing
            FloorPipeSpacings(CurrentIndex) = GivenPipeSpacing
            ergebn()
        End If
        ' Spacing is iterated only for rooms whose gRFläch exceeds 1, and the meander part only
        ' when gMäanA is also positive.
        If gRFläch(CurrentIndex) > 1 Then

            RSteuerung()

            If gMäanA(CurrentIndex) > 0 Then
                MäaSteuerung()
            End If

        End If
        TextBox1.Text = ""
        ' ergebn runs here on every path, so when gdVorl is 0 it runs twice.
        ergebn()
    End Sub
    ''' <summary>
    ''' Relies on Iterat leaving the new spacing in PipeSpacing. The spacing is shown rounded to a
    ''' whole number (147.6 gives 148) and zeroed at the end so the next call starts fresh.
    ''' </summary>
    Public Sub RSteuerung()
        Iterat()

        frmFussbodHzDialog.txtRaFb.Text = Int(PipeSpacing + 0.5)
        ' Uses FloorPipeSpacings before it is replaced by PipeSpacing two lines down. Swapping these
        ' lines changes the result.
        PartialLengthTable(CurrentIndex, CircuitIndex) = gRgFläch(CurrentIndex) / FloorPipeSpacings(CurrentIndex) * 1000
        Umwand10()
        FloorPipeSpacings(CurrentIndex) = PipeSpacing
        PipeSpacing = 0
    End Sub
    ''' <summary>
    ''' Mäander runs before Iterat. Unlike RSteuerung, the length here is computed from the new
    ''' spacing; e.g. gMäanA of 3 with spacing 100 gives 30.
    ''' </summary>
    Public Sub MäaSteuerung()
        Mäander()
        Iterat()
        frmFussbodHzDialog.txtRaMäan.Text = Int(PipeSpacing + 0.5)
        Umwand10()
        gRaMäan(CurrentIndex) = PipeSpacing
        gRLgMäan(CurrentIndex) = gMäanA(CurrentIndex) / gRaMäan(CurrentIndex) * 1000
        PipeSpacing = 0
    End Sub
    ''' <summary>
    ''' Recomputes pad widths for rows 0 through LayerRow inclusive. Because LayerRow points one
    ''' past the last written row, the last pass covers an unwritten row, and an empty name there
    ''' gives 23.
    ''' </summary>
    Public Sub Abstand()
        Dim i As Integer
        For i = 0 To LayerRow
            MaterialPadWidths(CurrentIndex, i) = 23 - Len(gMatl(CurrentIndex, i))
        Next
    End Sub

End Class
