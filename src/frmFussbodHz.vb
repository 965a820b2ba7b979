''' <summary>
''' Collects floor-heating input room by room, checks each entry against fixed ranges, and passes it
''' to shared calculation routines that keep their state in global arrays indexed by CurrentIndex
''' (the room) and CircuitIndex (the heating circuit or partial area). The building data is entered
''' once in btnGebäude; each room then goes through btnFbHz, optionally btnFlächen for partial
''' areas, and btnHydraul for each circuit. Each btnHydraul run appends its formatted result to the
''' shared Ergebnis text. btnFertig, btnNächsterRaum and btnDeAufbau move on to the next room, and
''' btnZusamstell adds the summary. Showing and hiding buttons enforces this order of calls; the
''' menus save and print Ergebnis.
''' </summary>
Public Class frmFussbodHz

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region "Deklarationen"

    ''' <summary>
    ''' STAThread keeps the Windows Forms dialogs on a single-threaded apartment; start-up itself is
    ''' handed to mdlFormen.Main.
    ''' </summary>
    <STAThread()> Public Shared Sub Main()
        mdlFormen.Main()
    End Sub
    ''' <summary>
    ''' The same PageSettings object is edited by the page setup dialog and assigned to the print
    ''' document, so setup changes carry over into printing.
    ''' </summary>
    Dim PrintPageSettings As New Printing.PageSettings
    ''' <summary>
    ''' Holds the text still to be printed; PrintPage cuts it down page by page.
    ''' </summary>
    Private StringToPrint As String
    ''' <summary>
    ''' A monospaced font keeps the space-padded report columns aligned on paper.
    ''' </summary>
    Private PrintFont As New Font("Courier New", 10)
#End Region

    Private Sub btnGebäude_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles btnGebäude.Click
        ' Resets the meander area of the current room before any check can exit, so an aborted
        ' entry does not leave an old value behind.
        gMäanA(CurrentIndex) = 0
        ' Val reads only a period as the decimal sign and stops at a comma, so "-10,5" is checked
        ' as -10. The accepted values lie strictly between -19 and -8.
        If IsNumeric(txtdAussen.Text) And txtdAussen.Text <> "" And Val(txtdAussen.Text) > -19 And Val(txtdAussen.Text) < -8 Then
            gdAussen = txtdAussen.Text
        Else
            MsgBox("Nur Zahlen zwischen -8 und -18 eingeben", MsgBoxStyle.Information, "Eingabeberichtigung")
            txtdAussen.Focus()
            Exit Sub
        End If
        'Vorlauf Temperatur
        If txtdVorlauf.Text = "" Then
            ' Setting "0" first means the value falls outside the range below unless the dialog
            ' writes a real value into the box.
            txtdVorlauf.Text = "0"
            frmVorlDialog.ShowDialog()
        End If

        If IsNumeric(txtdVorlauf.Text) And txtdVorlauf.Text <> "" And Val(txtdVorlauf.Text) > 44 And Val(txtdVorlauf.Text) < 61 Then
            gdVorl = txtdVorlauf.Text
        Else
            MsgBox("Nur Zahlen zwischen 45 und 60 eingeben", MsgBoxStyle.Information, "Eingabeberichtigung")
            txtdVorlauf.Focus()
            Exit Sub
        End If
        ' Building insulation gives the D-value when none is entered.
        If txtDwert.Text = "" Then
            frmIsolierDialog.ShowDialog()
        End If

        ' Each pipe choice fills its own slot of the name and conductivity tables, and
        ' PipeTypeIndex (1 to 3) points at that slot. PE-X and BP/PP disable the copper button,
        ' and copper disables the PE-X button.
        If rbtnKstRohr.Checked = True Then
            PipeTypeNames(1) = "PE-X-Rohr"
            LayerConductivity(17) = 0.35
            PipeConductivities(1) = 0.35
            PipeTypeIndex = 1
            rbtnCuRohr.Enabled = False
        End If
        If rbtnCuRohr.Checked = True Then
            PipeTypeNames(2) = "Kupferrohr"
            LayerConductivity(16) = 390
            PipeConductivities(2) = 390
            PipeTypeIndex = 2
            rbtnKstRohr.Enabled = False
        End If
        If rbtnBPPPRohr.Checked = True Then
            PipeTypeNames(3) = "BP/PP-Rohr"
            LayerConductivity(18) = 0.22
            PipeConductivities(3) = 0.22
            PipeTypeIndex = 3
            rbtnCuRohr.Enabled = False
        End If

        ' Val is used here, so "16,5" is read as 16. The outer diameter must lie strictly between
        ' 7.9 and 28.1.
        If IsNumeric(txtdm.Text) And txtdm.Text <> "" And Val(txtdm.Text) > 7.9 And Val(txtdm.Text) < 28.1 Then
            PipeOuterDiameter = txtdm.Text
        Else
            MsgBox("Nur Zahlen zwischen 8 und 28 eingeben", MsgBoxStyle.Information, "Eingabeberichtigung")
            txtdm.Focus()
            Exit Sub
        End If
        ' The bounds 0.7 and 3.1 admit 0.8 through 3 and decimals in between, read as they are
        ' stored, so a decimal comma counts.
        If IsNumeric(txtWst.Text) And txtWst.Text <> "" AndAlso CDbl(txtWst.Text) > 0.7 AndAlso CDbl(txtWst.Text) < 3.1 Then
            PipeWallThickness = txtWst.Text
        Else
            MsgBox("Nur Zahlen zwischen 0,8 und 3 eingeben", MsgBoxStyle.Information, "Eingabeberichtigung")
            txtWst.Focus()
            Exit Sub
        End If
        txtRaumNr.Focus()
        btnFbHz.Visible = True
        btnGebäude.Visible = False
        ' Shows the next running number, one above the number stored for the current room.
        txtLfNr.Text = RunningNumbers(CurrentIndex) + 1
    End Sub
    Sub Anz()
        ' Int rounds down, so 12.7 is shown as 12.
        txtRaMäan.Text = Int(gRaMäan(CurrentIndex))
    End Sub
    Private Sub btnFbHz_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles btnFbHz.Click
        btnHydraul.Visible = True
        ' Resetting this counter lets ErgebZeig append this room's result later.
        SplitDialogCount = 0
        '   Raumnummer 
        If IsNumeric(txtRaumNr.Text) And txtRaumNr.Text <> "" And Val(txtRaumNr.Text) > 0.9 And Val(txtRaumNr.Text) < 555.1 Then
            RoomNumbers(CurrentIndex) = txtRaumNr.Text
        Else
            MsgBox("Nur Zahlen zwischen 001 und 555 eingeben", MsgBoxStyle.Information, "Eingabeberichtigung")
            txtRaumNr.Focus()
            Exit Sub
        End If
        '   Raumverwendung
        If txtRaumVerwend.Text <> "" Then
            gRVerw(CurrentIndex) = txtRaumVerwend.Text
        Else
            MsgBox("Raumverwendung eingeben", MsgBoxStyle.Information, "Eingabeberichtigung")
            txtRaumVerwend.Focus()
            Exit Sub
        End If
        '   Raumtemperatur
        If IsNumeric(txtdInn.Text) And txtdInn.Text <> "" And Val(txtdInn.Text) > 4.9 And Val(txtdInn.Text) < 28.1 Then
            IndoorTemperatures(CurrentIndex) = txtdInn.Text
        Else
            MsgBox("Nur Zahlen zwischen 5 und 28 eingeben", MsgBoxStyle.Information, "Eingabeberichtigung")
            txtdInn.Focus()
            Exit Sub
        End If
        '   temperaturunterdecke
        If IsNumeric(txtdUnt.Text) And txtdUnt.Text <> "" And Val(txtdUnt.Text) > 4.9 And Val(txtdUnt.Text) < 28.1 Then
            UnderfloorTemperatures(CurrentIndex) = txtdUnt.Text
        Else
            MsgBox("Nur Zahlen zwischen 5 und 28 eingeben", MsgBoxStyle.Information, "Eingabeberichtigung")
            txtdUnt.Focus()
            Exit Sub
        End If
        '   Raumfläche
        If txtRaumFläche.Text = "" Then
            frmFlächenBerechDialog.ShowDialog()
            txtRaumFläche.Focus()
        End If
        ' The bounds are exclusive, so 0 and values down to -0.8 pass as well as areas up to
        ' 150.9.
        If IsNumeric(txtRaumFläche.Text) And txtRaumFläche.Text <> "" And Val(txtRaumFläche.Text) > -0.9 And Val(txtRaumFläche.Text) < 151 Then
            gRaumFl = txtRaumFläche.Text
        Else
            MsgBox("Nur Zahlen zwischen 1 und 150 eingeben", MsgBoxStyle.Information, "Eingabeberichtigung")
            txtRaumFläche.Focus()
            Exit Sub
        End If
        '   Wärmebedarf
        If IsNumeric(txtRWärmebed.Text) And txtRWärmebed.Text <> "" And Val(txtRWärmebed.Text) > 19 And Val(txtRWärmebed.Text) < 10001 Then
            gQraum(CurrentIndex) = txtRWärmebed.Text
        Else
            MsgBox("Nur Zahlen zwischen 20 und 10000 eingeben", MsgBoxStyle.Information, "Eingabeberichtigung")
            txtRWärmebed.Focus()
            Exit Sub
        End If

        If txtMäanFL.Text = "" Then '    Mäanderfläche
            frmMäanFlächDialog.btnBreit.Visible = False
            frmMäanFlächDialog.btnFertig.Visible = True
            frmMäanFlächDialog.ShowDialog()
            txtMäanFL.Focus()
        Else
            ' A meander area of exactly "0" skips the dialog. Any other entered value opens the
            ' dialog again so it can be confirmed or changed.
            If txtMäanFL.Text = "0" Then
                txtMäanFL.Text = "0"
            Else
                frmMäanFlächDialog.ShowDialog()
            End If
        End If
        ' The meander area must be at least 0 and below 16; it is then stored per room and later
        ' decides whether the meander pipe dialog opens.
        If IsNumeric(txtMäanFL.Text) And txtMäanFL.Text <> "" And Val(txtMäanFL.Text) > -0.1 And Val(txtMäanFL.Text) < 16 Then
            gMäanA(CurrentIndex) = txtMäanFL.Text
        Else
            MsgBox("Nur Zahlen zwischen 1 und 50 eingeben", MsgBoxStyle.Information, "Eingabeberichtigung")
            txtMäanFL.Focus()
            Exit Sub
        End If

        ' The computed D-value goes into the text box on frmFussbodHzDialog. The check below reads
        ' txtDwert on this form.
        If txtDwert.Text = "" Or txtDwert.Text = "0" Then
            DWert()
            frmFussbodHzDialog.txtDwert.Text = gDwert(CurrentIndex)
        End If

        If IsNumeric(txtDwert.Text) And txtDwert.Text <> "" AndAlso CDbl(txtDwert.Text) > -.1 AndAlso CDbl(txtDwert.Text) < 1.51 Then
            gDwert(CurrentIndex) = txtDwert.Text
        Else
            MsgBox("Nur Zahlen zwischen 0,2 und 1,50 eingeben", MsgBoxStyle.Information, "Eingabeberichtigung")
            txtDwert.Focus()
            Exit Sub
        End If
        ' The shared scalar gRaumFl is copied into the per-room table only after every check has
        ' passed.
        gRFläch(CurrentIndex) = gRaumFl
        frmWärmeDurchgangDialog.btnFBAufbau.Visible = True
        frmWärmeDurchgangDialog.ShowDialog()
        ' Shows the meander area that frmWärmeDurchgangDialog produced for this room.
        Anz()
        ' Rohrabstand Spirale 
        btnFbHz.Visible = False
        btnHydraul.Visible = True
        ' The meander pipe dialog opens at most on the first two confirmations. RoomStepCount is
        ' reset to 0 in ErgebZeig.
        If gMäanA(CurrentIndex) > 0 And RoomStepCount < 2 And txtMäanFL.Text <> "0" Then
            frmMäanRohrDialog.ShowDialog()
        End If
        RoomStepCount = RoomStepCount + 1
    End Sub
    Private Sub frmFussbodHz_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles MyBase.Load
        ' The order of items fixes the SelectedIndex values that the SelectionChanged handlers
        ' below switch on.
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

    Private Sub btnHydraul_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles btnHydraul.Click
        ' The connection length is stored per room and circuit before the other checks. A later
        ' failed check therefore still leaves the new length in the table.
        If IsNumeric(txtAnbindm.Text) And txtAnbindm.Text <> "" And Val(txtAnbindm.Text) > 0.9 And Val(txtAnbindm.Text) < 20.1 Then
            gRlgAnbd = txtAnbindm.Text  ' Länge der speisenden Anbindeleitung
            ConnectionLengthTable(CurrentIndex, CircuitIndex) = gRlgAnbd
        Else
            MsgBox("Nur Zahlen zwischen 1 und 20 eingeben", MsgBoxStyle.Information, "Eingabeberichtigung")
            txtAnbindm.Focus()
            Exit Sub
        End If
        ' Accepted counts run from 1 to 25 bends. Both fields are checked before the fittings are
        ' counted, so a corrected entry counts them once.
        If IsNumeric(txtBog.Text) And txtBog.Text <> "" And Val(txtBog.Text) > 0.9 And Val(txtBog.Text) < 25.1 Then
            BendCount = txtBog.Text  '    Anzahl Bogen in der speisenden Leitung
        Else
            MsgBox("Nur Zahlen zwischen 1 und 25 eingeben", MsgBoxStyle.Information, "Eingabeberichtigung")
            txtBog.Focus()
            Exit Sub
        End If
        ' Each block reads the column of its own entry: the valves write columns 0 (DN 15) and 1
        ' (DN 10), the fittings columns 2 and 3.
        If txtVent.Text <> "" Then
            ' Any entry other than "15" selects the DN 10 column.
            If txtVent.Text = "15" Then DiameterIndex = 0 Else DiameterIndex = 1
            ' The exact comparison works because the combo handlers assign the same literals 15.75
            ' and 12.5. Each click adds one to the DN 15 count (slot 0) or the DN 10 count (slot
            ' 1) of this circuit.
            If DiameterTable(CurrentIndex, DiameterIndex) = 15.75 Then
                ValveConnectionTable(CurrentIndex, CircuitIndex, 0) = ValveConnectionTable(CurrentIndex, CircuitIndex, 0) + 1
                gAnschl(CurrentIndex, CircuitIndex) = 15
            End If
            If DiameterTable(CurrentIndex, DiameterIndex) = 12.5 Then
                ValveConnectionTable(CurrentIndex, CircuitIndex, 1) = ValveConnectionTable(CurrentIndex, CircuitIndex, 1) + 1
                gAnschl(CurrentIndex, CircuitIndex) = 10
            End If
            Zeta()
        End If

        If txtVerschr.Text <> "" Then
            If txtVerschr.Text = "15" Then DiameterIndex = 2 Else DiameterIndex = 3
            If DiameterTable(CurrentIndex, DiameterIndex) = 15.75 Then
                ValveConnectionTable(CurrentIndex, CircuitIndex, 0) = ValveConnectionTable(CurrentIndex, CircuitIndex, 0) + 1
                gAnschl1(CurrentIndex, CircuitIndex) = 15
            End If
            If DiameterTable(CurrentIndex, DiameterIndex) = 12.5 Then
                ValveConnectionTable(CurrentIndex, CircuitIndex, 1) = ValveConnectionTable(CurrentIndex, CircuitIndex, 1) + 1
                gAnschl1(CurrentIndex, CircuitIndex) = 10       ' Ausgabe von Einbauten in der speisenden Leitung
            End If
            Zeta()
        End If

        txtFläche2.Text = ""
        If CircuitIndex > -1 Then
            txtFläche2.Focus()
        Else
            txtAnbindm.Focus()
        End If
        ' The quotient is stored before Volum runs and is then replaced by gVolum. For example, an
        ' output of 930.4 gives 100 at first.
        If gRaumFl > 0 Then
            gVolumen(CurrentIndex, CircuitIndex) = FloorCeilingHeatOutput(CurrentIndex) / 9.304
            Call Volum()
            gVolumen(CurrentIndex, CircuitIndex) = gVolum
            ' The routines pass their results through shared variables. The per-room and
            ' per-circuit tables are filled from them only after the calls that come before each
            ' copy.
            Call RohrLg()
            CircuitPipeLengths(CurrentIndex) = CircuitPipeLength
            WaterContentTable(CurrentIndex, CircuitIndex) = WaterContent
            Call Zethawerte()
            Call WichtWasser()
            Call RohrWiderstandswert()
            Call RohrWiderstand()
            ResistancePerMetreByIndex(CurrentIndex) = ResistancePerMetre
            ResistanceTable(CurrentIndex, CircuitIndex) = TotalPipeResistance
            ' Scaling by 1000 happens after the whole chain, so the routines above see the
            ' unscaled volume; for example, 0.05 becomes 50.
            gVolumen(CurrentIndex, CircuitIndex) = gVolumen(CurrentIndex, CircuitIndex) * 1000
            ' Both sums start from zero for the next circuit. BendCount is read again from
            ' txtBog on the next click.
            ZetaSum = 0
            BendCount = 0
        End If
        ' This exact comparison can match because btnFlächen_Click copies gRgFläch into gSumTlFl
        ' once the partial areas cover it.
        If gSumTlFl = gRgFläch(CurrentIndex) Then
            btnFertig.Visible = True
            btnZusamstell.Visible = True
            btnHydraul.Visible = False
        End If
        RoomStepCount = RoomStepCount + 1
        ' The first page of the report is printed on every hydraulic step, before the result text
        ' is built.
        Seite1Druck()   '    Die erste Seite für das Protokoll drucken

        ErgebnisZeig()
    End Sub

    Sub ErgebnisZeig()
        '   Bildschirmanzeigen eines Raumes
        If SplitMode < 1 Then
            LeerZeich()     '         Leerzeichen erzeugen
            AbstandMäan()   '         Mäander-Abstand
            mdlAnzeig.TextZeig()      '         TextZeigen
            mdlAnzeig.Vergleich()
            ErgebZeig()
        Else
            If CircuitIndex > 1 And gSumTlFl = gRgFläch(CurrentIndex) Then
                Call AbstandTeilFl()   '        Anzeige bei 2 Teilflächen
                Text2Zeig()
                ' The partial-area text gErgeb1 is appended to the room text with a blank line
                ' after it.
                gErgeb(CurrentIndex) = gErgeb(CurrentIndex) + gErgeb1 + NewLine + NewLine

                txtRichTextBox1.Text = ""
                btnFlächen.Visible = False
                ' The circuit count is stored before CircuitIndex is reset. The split state is
                ' cleared next, so the following room starts without parts.
                LoopCounts(CurrentIndex) = CircuitIndex
                CircuitIndex = 0
                SplitMode = 0
                ' With the counter back at 0, the ErgebZeig call just below always appends the
                ' room.
                SplitDialogCount = 0
                ErgebZeig()

            End If
        End If
    End Sub
    Sub ErgebZeig()
        ' The room text is added to Ergebnis only while no split dialog is counted. The text box
        ' then shows the whole accumulated report.
        If SplitDialogCount < 1 Then
            Ergebnis = Ergebnis + gErgeb(CurrentIndex) + NewLine + NewLine
            btnHydraul.Visible = False
            txtRichTextBox1.Text = Ergebnis
            ' Reset here so the meander pipe dialog can open again for the next room.
            RoomStepCount = 0
        End If
    End Sub
    Private Sub mnuExitItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles mnuExitItem.Click
        ' End stops the whole process right after the form is closed.
        Me.Close()
        End
    End Sub

    Private Sub cbArmatur_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbArmatur.SelectedIndexChanged
        ' Each choice shows only its own list. Neither case hides the other list.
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

    Private Sub cbHeim_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbHeim.SelectedIndexChanged
        ' Cases 0 and 1 are valves: they fill txtVent, DiameterTable columns 0 and 1 and gAnschl.
        ' Cases 2 and 3 are fittings: they fill txtVerschr, columns 2 and 3 and gAnschl1.
        ' ValveFactor is shared, so the last choice in either list decides its value.
        Select Case cbHeim.SelectedIndex
            Case 0
                cbHeim.Text = "Fb-Ventil DN 15"
                txtVent.Text = "15"
                ValveFactor = 1.7       '   kv-VentilwertParThermostat
                DiameterTable(CurrentIndex, 0) = 15.75
                DiameterIndex = 0
                gAnschl(CurrentIndex, CircuitIndex) = 15
            Case 1
                cbHeim.Text = "Ventil DN 10"
                txtVent.Text = "10"
                ValveFactor = 1.17
                DiameterTable(CurrentIndex, 1) = 12.5
                DiameterIndex = 1
                gAnschl(CurrentIndex, CircuitIndex) = 10
            Case 2
                cbHeim.Text = "Verschraubung DN 15"
                txtVerschr.Text = "15"
                ValveFactor = 1.31
                DiameterTable(CurrentIndex, 2) = 15.75
                DiameterIndex = 2
                txtFläche2.Focus()
                gAnschl1(CurrentIndex, CircuitIndex) = 15
            Case 3
                cbHeim.Text = "Verschraubung DN 10"
                txtVerschr.Text = "10"
                ValveFactor = 1.31
                DiameterTable(CurrentIndex, 3) = 12.5
                DiameterIndex = 3
                txtFläche2.Focus()
                gAnschl1(CurrentIndex, CircuitIndex) = 10
        End Select
        cbHeim.Refresh()
        cbHeim.ResetText()
    End Sub
    Private Sub cbNMG_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbNMG.SelectedIndexChanged
        ' Same layout as cbHeim with the same diameter literals, so the comparisons in btnHydraul
        ' work for either maker. Only the factors differ.
        Select Case cbNMG.SelectedIndex
            Case 0
                cbNMG.Text = "Ventil DN 15"
                txtVent.Text = "15"
                ValveFactor = 1.7
                DiameterTable(CurrentIndex, 0) = 15.75
                DiameterIndex = 0
                gAnschl(CurrentIndex, CircuitIndex) = 15
            Case 1
                cbNMG.Text = "Ventil DN 10"
                txtVent.Text = "10"
                ValveFactor = 1.3
                DiameterTable(CurrentIndex, 1) = 12.5
                DiameterIndex = 1
                gAnschl(CurrentIndex, CircuitIndex) = 10
            Case 2
                cbNMG.Text = "Verschraubung DN 15"
                txtVerschr.Text = "15"
                ValveFactor = 1.45
                DiameterTable(CurrentIndex, 2) = 15.75
                DiameterIndex = 2
                txtFläche2.Focus()
                gAnschl1(CurrentIndex, CircuitIndex) = 15
            Case 3
                cbNMG.Text = "Verschraubung DN 10"
                txtVerschr.Text = "10"
                ValveFactor = 1.4
                DiameterTable(CurrentIndex, 3) = 12.5
                DiameterIndex = 3
                txtFläche2.Focus()
                gAnschl1(CurrentIndex, CircuitIndex) = 10
        End Select
        cbNMG.Refresh()
        cbNMG.ResetText()
    End Sub

    Private Sub btnFertig_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles btnFertig.Click
        ' The circuit count is written under the already incremented room index, and all per-room
        ' counters then restart for the new room.
        CurrentIndex = CurrentIndex + 1
        LoopCounts(CurrentIndex) = CircuitIndex
        CircuitIndex = 0
        LayerIndex = 0
        LayerRow = 0
        gSumTlFl = 0
        ' begrenze Indexzahl auf 82
        If CurrentIndex > 82 Then
            RoomsLeft = 84 - CurrentIndex
            MsgBox("Sie können noch " & RoomsLeft & " Räume berechnen")
        Else
            If RoomsLeft = 84 Then
                MsgBox("Der " & RoomsLeft & ". Raum! Speichern Sie danach" & Chr(13) & Chr(10) & _
                "Ihre Arbeit das Programm wird dann beendet")
                Me.Close()
                End
            End If
        End If
        Label20.Visible = True
        btnDeAufbau.Visible = True
        btnNächsterRaum.Visible = True
        btnFertig.Visible = False
        btnFlächen.Visible = False
        txtFläche2.Focus()
        btnZusamstell.Visible = True
    End Sub
    Private Sub btnDeAufbau_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles btnDeAufbau.Click
        ' Marks a room that takes over the previous ceiling build-up.
        CeilingTakenOver = 1
        ' Copies the ceiling build-up of the room before, so CurrentIndex must be at least 1 here.
        gSkpaDe(CurrentIndex) = gSkpaDe(CurrentIndex - 1)
        For LayerRow = 1 To CeilingLayerCount
            gMatl(CurrentIndex, LayerRow) = gMatl(CurrentIndex - 1, LayerRow)
            LayerThicknesses(CurrentIndex, LayerRow) = LayerThicknesses(CurrentIndex - 1, LayerRow)
            MaterialPadWidths(CurrentIndex, LayerRow) = MaterialPadWidths(CurrentIndex - 1, LayerRow)
            ' The pad width is 10 minus the length of the formatted thickness. For example, 12.5
            ' formats as "12.5" and gives 6, while 5 formats as "5.0" and gives 7.
            ColumnPadWidths(28 + LayerRow) = (10 - Len(Format(LayerThicknesses(CurrentIndex - 1, LayerRow), "##0.0"))) ' Strichzahl
        Next LayerRow
        frmWärmeDurchgangDialog.Refresh()
        frmWärmeDurchgangDialog.cbDecke.Visible = False
        frmWärmeDurchgangDialog.btnDeAufbau.Visible = False
        frmWärmeDurchgangDialog.btnDeAddieren.Visible = False
        frmWärmeDurchgangDialog.cbFussboden.Visible = True
        frmWärmeDurchgangDialog.btnFBAufbau.Visible = True
        frmWärmeDurchgangDialog.cbBelag.Visible = False
        frmWärmeDurchgangDialog.TextBox1.Text = ""
        btnFbHz.Visible = True
        txtRaumNr.Focus()
        Call TextLöschen()
        Label20.Visible = False
        Label21.Visible = False
        Label22.Visible = False
        Label23.Visible = False
        btnNächsterRaum.Visible = False
        btnDeAufbau.Visible = False
        btnZusamstell.Visible = False
        ' The D-value is cleared so btnFbHz computes it again for the reused build-up.
        txtDwert.Text = ""
        ' After the For loop LayerRow is CeilingLayerCount + 1, so it is set back to the last layer.
        LayerRow = CeilingLayerCount
    End Sub

    Private Sub btnNächsterRaum_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles btnNächsterRaum.Click
        btnFbHz.Visible = True
        Call TextLöschen()
        txtRaumNr.Focus()
        frmWärmeDurchgangDialog.Refresh()
        frmWärmeDurchgangDialog.cbFussboden.Visible = True
        frmWärmeDurchgangDialog.cbDecke.Visible = False
        frmWärmeDurchgangDialog.cbBelag.Visible = False
        frmWärmeDurchgangDialog.btnDeAufbau.Visible = False
        frmWärmeDurchgangDialog.btnDeAddieren.Visible = False
        frmWärmeDurchgangDialog.btnFBAufbau.Visible = True
        frmWärmeDurchgangDialog.TextBox1.Text = ""
        Label20.Visible = False
        Label21.Visible = False
        Label22.Visible = False
        Label23.Visible = False
        btnNächsterRaum.Visible = False
        btnDeAufbau.Visible = False
        gSumTlFl = 0
        ' Unlike btnDeAufbau, this discards the ceiling layers and marks the room as not taking
        ' any over.
        CeilingLayerCount = 0
        CeilingTakenOver = 0
    End Sub
    ''' <summary>
    ''' Only room fields are cleared. The building entries (outdoor and flow temperature, pipe data)
    ''' stay for the next room, and txtDwert is only enabled here, not emptied.
    ''' </summary>
    Sub TextLöschen()
        txtRaumNr.Text = ""
        txtRaumVerwend.Text = ""
        txtdInn.Text = ""
        txtdUnt.Text = ""
        txtRaumFläche.Text = ""
        txtRWärmebed.Text = ""
        txtMäanFL.Text = ""
        txtDwert.Enabled = True
        txtRaFb.Text = ""
        txtRaMäan.Text = ""
        txtAnbindm.Text = ""
        txtVent.Text = ""
        txtVerschr.Text = ""
        txtBog.Text = ""
        txtFläche2.Text = ""
    End Sub
    Private Sub btnFlächen_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles btnFlächen.Click
        txtRestFl.Visible = True
        ' The index is advanced before the check so that the part goes into the next slot. A
        ' refused entry is rolled back.
        CircuitIndex = CircuitIndex + 1
        ' Accepted partial areas lie between 0.01 and 31 m². A refused entry keeps its slot for
        ' the correction.
        If IsNumeric(txtFläche2.Text) And txtFläche2.Text <> "" AndAlso CDbl(txtFläche2.Text) > 0.01 AndAlso CDbl(txtFläche2.Text) < 31 Then
            gTeilFl(CurrentIndex, CircuitIndex) = txtFläche2.Text
        Else
            MsgBox("Nur Zahlen zwischen 0,1 und 30 eingeben", MsgBoxStyle.Information, "Eingabeberichtigung")
            CircuitIndex = CircuitIndex - 1
            txtFläche2.Focus()
            Exit Sub
        End If
        Label23.Visible = False
        Label23.Text = Format(gRgFläch(CurrentIndex), "##0.00#") & " m²"
        ' The shown remainder is taken before snapping. For example, a 20 m² room with parts 12
        ' and 7.995 shows a remainder of 0.005, while the sum is set to 20.
        gSumTlFl = gSumTlFl + gTeilFl(CurrentIndex, CircuitIndex)
        Dim i As Double
        i = gRgFläch(CurrentIndex) - gSumTlFl
        ' From the second part on, a remainder within 0.01 m² counts as none, so gSumTlFl becomes
        ' the room area and the equality tests below match.
        If CircuitIndex > 1 And i > -0.01 And i < 0.01 Then
            gSumTlFl = gRgFläch(CurrentIndex)
        End If
        txtRestFl.Text = Format(i, "#0.00##")
        ' A sum that is too small is reported only from the third part on. A sum that is too large
        ' is reported from the second part on, so a single first part is not compared with the
        ' room area.
        If CircuitIndex > 2 And gSumTlFl < gRgFläch(CurrentIndex) Then
            MsgBox("Die Summe der Teilflächen ist kleiner" & Chr(13) & Chr(10) _
            & "als die Fussboden-Heizfläche", MsgBoxStyle.Information, "Fussbodenheizung")
        End If
        If CircuitIndex > 1 And gSumTlFl > gRgFläch(CurrentIndex) Then
            MsgBox("Die Summe der Teilflächen ist grösser" & Chr(13) & Chr(10) _
            & "als die Fussboden-Heizfläche" & Chr(13) & Chr(10) & " Fläche =" & gRgFläch(CurrentIndex) & Chr(13) & Chr(10) & "Eingaben =" & _
             gTeilFl(CurrentIndex, CircuitIndex - 1) & "  " & gTeilFl(CurrentIndex, CircuitIndex), MsgBoxStyle.Information, "Fussbodenheizung")
            ' The part is taken back, so the next entry replaces it.
            gSumTlFl = gSumTlFl - gTeilFl(CurrentIndex, CircuitIndex)
            gTeilFl(CurrentIndex, CircuitIndex) = 0
            CircuitIndex = CircuitIndex - 1
            txtFläche2.Focus()
            Exit Sub
        End If
        ' Once the parts cover the area exactly, the part input is hidden and no further part can
        ' be added.
        If CircuitIndex > 1 And gSumTlFl = gRgFläch(CurrentIndex) Then
            txtFläche2.Visible = False
            txtRestFl.Visible = False
            btnFlächen.Visible = False
            Label18.Visible = False
            Label20.Visible = False
            Label21.Visible = False
            Label22.Visible = False
            Label23.Visible = False
        End If
        ' TeilFlächen runs for each accepted part, before the hydraulic input for that part is
        ' asked for.
        Call TeilFlächen()
        txtAnbindm.Focus()
        btnHydraul.Visible = True
    End Sub
    Private Sub mnuSaveItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles mnuSaveItem.Click
        ' FreeFile gives an unused file number for the legacy FileOpen, PrintLine and FileClose
        ' calls.
        DateiNr = FreeFile()
        '       Filter festlegen
        SaveFileDialog1.Filter = "Textdateien(*.txt)|*.txt"
        '       Dialogbox anzeigen; Abbrechen speichert nichts
        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        If SaveFileDialog1.FileName <> "" Then
            FileOpen(DateiNr, SaveFileDialog1.FileName, OpenMode.Output)
            ' The whole report text is written as a single line block; the file is overwritten,
            ' not appended to.
            PrintLine(DateiNr, Ergebnis)
            FileClose(DateiNr)
        End If
        ' The data file takes the report's name with the ending "ada".
        FileName = IO.Path.ChangeExtension(SaveFileDialog1.FileName, "")
        Call Schreiben()
    End Sub
    Private Sub btnZusamstell_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles btnZusamstell.Click
        Ergebnaddieren()
        Zusammenstell()
        frmFussbodHzDialog.txtRichTextBox1.Text = ""
        ' The summary stays in Ergebnis, so a later save or print includes it.
        Ergebnis = Ergebnis + gZusammstell

        frmFussbodHzDialog.txtRichTextBox1.Text = Ergebnis
        btnZusamstell.Visible = False
        btnFertig.Visible = False
        btnDeAufbau.Visible = False
        btnNächsterRaum.Visible = False
        Label20.Visible = False
    End Sub
    Private Sub mnuDruckenItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles mnuDruckenItem.Click
        Try
            PrintDocument1.DefaultPageSettings() = PrintPageSettings
            ' Printing uses a copy of the displayed text. PrintPage consumes it page by page and
            ' restores it at the end.
            StringToPrint = txtRichTextBox1.Text
            PrintDialog1.Document = PrintDocument1
            Dim result As DialogResult = PrintDialog1.ShowDialog()
            If result = DialogResult.OK Then
                ' Print raises PrintPage once per page until HasMorePages is False.
                PrintDocument1.Print()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        btnHydraul.Visible = False
        btnFertig.Visible = True
    End Sub
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) _
    Handles PrintDocument1.PrintPage
        Dim chars As Integer
        Dim lines As Integer
        Dim stf As New StringFormat
        ' Mono measures printed text as it draws it only in points; the margins are in hundredths
        ' of an inch, so they are taken times 0.72.
        e.Graphics.PageUnit = GraphicsUnit.Point
        Dim rectPrint As New RectangleF(e.MarginBounds.Left * 0.72, e.MarginBounds.Top * 0.72, _
        e.MarginBounds.Width * 0.72, e.MarginBounds.Height * 0.72)
        ' One line height is taken off the measuring box, so the text measured for a page fits
        ' inside rectPrint with a line to spare.
        Dim SizeF As New SizeF(rectPrint.Width, rectPrint.Height - _
        PrintFont.GetHeight(e.Graphics))
        ' Word trimming makes the measured character count end at a word boundary.
        stf.Trimming = StringTrimming.Word
        e.Graphics.MeasureString(StringToPrint, PrintFont, SizeF, stf, _
               chars, lines)
        Dim sNew As String = StringToPrint.Substring(0, chars)
        e.Graphics.DrawString(sNew, PrintFont, Brushes.Black, rectPrint, stf)
        ' For example, with 2500 characters of which 1800 fit, page one draws 1800 characters and
        ' keeps 700 for the next page.
        If chars < StringToPrint.Length Then
            StringToPrint = StringToPrint.Substring(chars)
            e.HasMorePages = True
        Else
            e.HasMorePages = False
            ' Restoring the full text lets a later print job start again from the beginning.
            StringToPrint = txtRichTextBox1.Text
        End If
    End Sub
    Private Sub mnuEinrichtItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles mnuEinrichtItem.Click
        Try
            PageSetupDialog1.PageSettings = PrintPageSettings
            PageSetupDialog1.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' After page setup, the setup entry is switched off and printing is switched on, so setup
        ' can be done only once per session.
        mnuEinrichtItem.Enabled = False

        mnuDruckenItem.Enabled = True
    End Sub
End Class
