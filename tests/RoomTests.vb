''' <summary>
''' A room's way through the calculation window and its dialogs, as the user takes it.
''' </summary>
<Collection("Forms")>
Public Class RoomTests
    ''' <summary>
    ''' Shared with ReportTests, so flags such as button visibility and the list selections persist
    ''' between tests.
    ''' </summary>
    Private ReadOnly Fb As frmFussbodHz = frmFussbodHzDialog

    Public Sub New()
        Fresh()
        ' Shown so that its handlers run on a visible window, as they do for a user.
        Fb.Show()
    End Sub

    ''' <summary>
    ''' Building data with the flow temperature and the D-value left empty: the flow-temperature
    ''' dialog is answered 55, the insulation dialog "Mittel".
    ''' </summary>
    Private Sub Building()
        ' -12 lies inside the accepted -8 to -18; the empty flow temperature and D-value each make
        ' btnGebäude_Click open a dialog.
        Fb.txtdAussen.Text = "-12" : Fb.txtdVorlauf.Text = "" : Fb.txtdm.Text = "17" : Fb.txtWst.Text = "2"
        Fb.txtDwert.Text = ""
        ' Answers are handed out in the order the dialogs open: flow temperature first, then
        ' insulation.
        Answer(Sub() Click(Fb, "btnGebäude_Click"),
               Sub(d)
                   frmVorlDialog.txtVorlauf.Text = "55"
                   Click(d, "btnWeiter_Click")
               End Sub,
               Sub(d)
                   frmIsolierDialog.cbIsolierung.SelectedIndex = 2
                   Click(d, "NextButton_Click")
               End Sub)
    End Sub

    ''' <summary>The build-up dialog: screed, two ceiling layers and a tile covering.</summary>
    Private Sub BuildUp(d As Form)
        Dim w = frmWärmeDurchgangDialog
        w.cbFussboden.SelectedIndex = 0 : w.txtStärke.Text = "65" : Click(w, "btnFBAufbau_Click")
        ' Each ceiling layer is added with its own thickness before btnDeAufbau_Click ends the
        ' ceiling; the covering is then added and closed the same way.
        w.cbDecke.SelectedIndex = 3 : w.txtStärke.Text = "160" : Click(w, "btnDeAddieren_Click")
        w.cbDecke.SelectedIndex = 1 : w.txtStärke.Text = "30" : Click(w, "btnDeAddieren_Click")
        Click(w, "btnDeAufbau_Click")
        w.cbBelag.SelectedIndex = 2 : w.txtStärke.Text = "10" : Click(w, "btnBelagAddieren_Click")
        Click(w, "btnBelag_Click")
        Click(w, "btnWärmeWeiter_Click")
    End Sub

    ''' <summary>
    ''' An empty area opens the area dialog first, and a meander entry other than 0 opens the
    ''' meander dialogs, so dialogs must be listed in the order they open.
    ''' </summary>
    Private Sub Room(number As String, area As String, demand As String, meander As String, ParamArray dialogs() As Action(Of Form))
        Fb.txtRaumNr.Text = number : Fb.txtRaumVerwend.Text = "Wohnen" : Fb.txtdInn.Text = "20" : Fb.txtdUnt.Text = "18"
        Fb.txtRaumFläche.Text = area : Fb.txtRWärmebed.Text = demand : Fb.txtMäanFL.Text = meander
        Answer(Sub() Click(Fb, "btnFbHz_Click"), dialogs)
    End Sub

    ''' <summary>Picks an entry of a valve list; its handler runs only on a change.</summary>
    Private Sub Pick(list As ComboBox, index As Integer)
        ' Going through -1 makes SelectedIndexChanged fire even when an earlier test left the same
        ' entry selected.
        list.SelectedIndex = -1
        list.SelectedIndex = index
    End Sub

    Private Sub Hydraulics(ParamArray dialogs() As Action(Of Form))
        ' Heimeier DN 15 valve, 5 m connection (allowed 1 to 20) and 4 bends (allowed 1 to 25).
        Pick(Fb.cbHeim, 0)
        Fb.txtAnbindm.Text = "5" : Fb.txtBog.Text = "4"
        Answer(Sub() Click(Fb, "btnHydraul_Click"), dialogs)
    End Sub

    ''' <summary>The meander pipe dialog: a DN 15 valve, 3 m connection and 2 bends.</summary>
    Private Sub MeanderPipe(d As Form)
        Pick(frmMäanRohrDialog.cbHeim, 0)
        frmMäanRohrDialog.txtAnbindm.Text = "3" : frmMäanRohrDialog.txtBog.Text = "2"
        Click(d, "btnHydrauMäan_Click")
    End Sub

    Private Sub Split(d As Form)
        Click(d, "btnJa_Click")
    End Sub

    Private Sub KeepWhole(d As Form)
        ' No leaves the room whole and shows btnFertig.
        Click(d, "btnNein_Click")
    End Sub

    <Fact>
    Sub SpiralRoomShowsItsResult()
        Building()
        Room("1", "12", "900", "0", AddressOf BuildUp)
        Hydraulics()
        ' No message box came up anywhere on the way.
        Assert.Empty(Messages)
        Assert.Equal(55.0, gdVorl)
        ' The insulation entry picked in Building yields 0.55.
        Assert.Equal(0.55, gDwert(0))
        Dim report = Fb.txtRichTextBox1.Text
        Assert.Contains("NR: 1", report)
        Assert.Contains("Rohrabstand                   mm  200", report)
        Assert.Contains("RohrReibung Fussboden         mb  36.91", report)
        Assert.Contains("RohrLänge Fussboden            m  45.20", report)
        Assert.DoesNotContain("NaN", report)
        Assert.True(Fb.btnFertig.Visible)
    End Sub

    <Fact>
    Sub MeanderRoomGetsItsAreaAndPipe()
        Building()
        Room("2", "", "900", "",
             Sub(d)
                 ' The last part is added with Nächste Fläche, which clears the boxes.
                 frmFlächenBerechDialog.txtLänge.Text = "4" : frmFlächenBerechDialog.txtBreite.Text = "3"
                 Click(d, "btnNächsteFl_Click")
                 Click(d, "btnFertig_Click")
             End Sub,
             Sub(d)
                 ' Meander area 3 × 1 = 3 m².
                 frmMäanFlächDialog.txtLänge.Text = "3" : frmMäanFlächDialog.txtBreite.Text = "1"
                 Click(d, "btnFertig_Click")
             End Sub,
             AddressOf BuildUp,
             Sub(d)
                 ' Entry 0 sets the valve (txtVent "15", column 0 = 15.75) and entry 3 sets the
                 ' fitting (txtVerschr "10", column 3 = 12.5), so both are counted.
                 Pick(frmMäanRohrDialog.cbHeim, 0) : Pick(frmMäanRohrDialog.cbHeim, 3)
                 frmMäanRohrDialog.txtAnbindm.Text = "3" : frmMäanRohrDialog.txtBog.Text = "30"
                 ' Answer stops its timer while a dialog is being answered, so this nested
                 ' Answer's own timer is the one that catches the bend-count message box.
                 Answer(Sub() Click(d, "btnHydrauMäan_Click"))
                 Assert.Equal({"Nur Zahlen zwischen 1 und 25 eingeben"}, Messages)
                 frmMäanRohrDialog.txtBog.Text = "2"
                 Click(d, "btnHydrauMäan_Click")
             End Sub)
        ' 30 bends was refused before any counting, so the valve adds one DN 15 and the fitting
        ' one DN 10, with nothing counted twice.
        Assert.Equal({1, 1}, {Valve15MeanderCount, Valve10MeanderCount})
        Assert.Equal({15, 10}, {gAnschlMäan(0), gAnschl1Mäan(0)})
        Hydraulics()
        Assert.Equal(12.0, gRFläch(0))
        Assert.Equal(3.0, gMäanA(0))
        ' The meander spacing is computed and must be at least 100 mm.
        Assert.True(gRaMäan(0) >= 100, "meander spacing " & gRaMäan(0))
        Assert.Contains("Heizfläche Mäander               m² 3.00", Fb.txtRichTextBox1.Text)
        ' The spacing line carries the spiral's 200 mm first and the meander spacing after it,
        ' formatted "#00".
        Assert.Contains("Rohrabstand                   mm  200                 " & Format(gRaMäan(0), "#00"), Fb.txtRichTextBox1.Text)
    End Sub

    <Fact>
    Sub RoomOver100MbSplitsIntoTwoParts()
        Building()
        ' 20 m² and 1500 give a loss above 100 mb, so the hydraulics opens the split question.
        Room("3", "20", "1500", "0", AddressOf BuildUp)
        Hydraulics(AddressOf Split)
        Assert.True(Fb.txtFläche2.Visible And Fb.btnFlächen.Visible And Fb.Label18.Visible)
        ' While the room is being split, it is not yet in the report.
        Assert.DoesNotContain("NR: 3", Fb.txtRichTextBox1.Text)
        Fb.txtFläche2.Text = "8" : Click(Fb, "btnFlächen_Click")
        Hydraulics()
        ' 8 + 7.06 = 15.06 closes the room, the same total that SplitPartsMustCoverTheHeatedArea
        ' reaches with 8 + 5 + 2.06; only after the last part's hydraulics does the room appear.
        Fb.txtFläche2.Text = "7.06" : Click(Fb, "btnFlächen_Click")
        Hydraulics()
        Dim report = Fb.txtRichTextBox1.Text
        Assert.Contains("NR: 3", report)
        Assert.Contains("TeilFächen und Rohrwiderstände:", report)
        Assert.Contains("Teilfläche                    m²  8.00     7.06", report)
        Assert.Equal(2, LoopCounts(0))
    End Sub

    <Fact>
    Sub RoomOver100MbKeptWholeShowsItsResult()
        Building()
        Room("4", "20", "1500", "0", AddressOf BuildUp)
        ' The same room kept whole has its loss of over 100 mb shown in full.
        Hydraulics(AddressOf KeepWhole)
        Assert.Contains("RohrReibung Fussboden         mb  135.54", Fb.txtRichTextBox1.Text)
        Assert.True(Fb.btnFertig.Visible)
        Assert.False(Fb.btnFlächen.Visible)
    End Sub

    <Fact>
    Sub SecondRoomTakesTheSameCeiling()
        Building()
        Room("5", "12", "900", "0", AddressOf BuildUp)
        Hydraulics()
        Click(Fb, "btnFertig_Click")
        ' Keeps the ceiling of the room before, so the next build-up dialog skips the ceiling
        ' list.
        Click(Fb, "btnDeAufbau_Click")
        Room("6", "10", "700", "0",
             Sub(d)
                 Dim w = frmWärmeDurchgangDialog
                 Assert.False(w.cbDecke.Visible)
                 w.cbFussboden.SelectedIndex = 0 : w.txtStärke.Text = "65" : Click(w, "btnFBAufbau_Click")
                 w.cbBelag.SelectedIndex = 2 : w.txtStärke.Text = "10" : Click(w, "btnBelagAddieren_Click")
                 Click(w, "btnBelag_Click")
                 Click(w, "btnWärmeWeiter_Click")
             End Sub)
        Hydraulics()
        ' The second room is index 1 and takes room 0's ceiling value.
        Assert.Equal(1, CurrentIndex)
        Assert.Equal(gSkpaDe(0), gSkpaDe(1))
        Assert.NotEqual(0.55, gDwert(1))
        ' Cut from room 6's header on, so the checks see only the second room's block.
        Dim room2 = Fb.txtRichTextBox1.Text.Substring(Fb.txtRichTextBox1.Text.IndexOf("NR: 6"))
        Assert.Contains("Beton", room2)
        Assert.Contains("Rohrabstand", room2)
    End Sub

    <Fact>
    Sub InputsOutOfRangeAreRefusedWithTheirMessages()
        Fb.txtdAussen.Text = "-5"
        ' -5 is warmer than the allowed -8 to -18 range.
        Answer(Sub() Click(Fb, "btnGebäude_Click"))
        Assert.Equal({"Nur Zahlen zwischen -8 und -18 eingeben"}, Messages)
        Fb.txtdAussen.Text = "-12" : Fb.txtdVorlauf.Text = ""
        Answer(Sub() Click(Fb, "btnGebäude_Click"),
               Sub(d)
                   ' 70 is above 45 to 60, so the check in btnGebäude_Click refuses it after the
                   ' dialog and gdVorl stays 0.
                   frmVorlDialog.txtVorlauf.Text = "70"
                   Click(d, "btnWeiter_Click")
               End Sub)
        Assert.Equal({"Nur Zahlen zwischen 45 und 60 eingeben"}, Messages)
        Assert.Equal(0.0, gdVorl)
        Building()
        ' Set before the rooms so it is already in place when the hydraulics is tried with 30.
        Fb.txtAnbindm.Text = "30"
        ' With no dialog answers, any window other than a message box fails the test, so each
        ' refusal must come before a dialog opens.
        Room("600", "12", "900", "0")
        Assert.Equal({"Nur Zahlen zwischen 001 und 555 eingeben"}, Messages)
        Room("1", "12", "5", "0")
        Assert.Equal({"Nur Zahlen zwischen 20 und 10000 eingeben"}, Messages)
        Room("1", "12", "900", "0",
             Sub(d)
                 frmWärmeDurchgangDialog.cbFussboden.SelectedIndex = 0
                 frmWärmeDurchgangDialog.txtStärke.Text = "20"
                 ' 20 mm of screed is below the allowed 40 to 100 and is refused before BuildUp
                 ' enters valid layers.
                 Answer(Sub() Click(frmWärmeDurchgangDialog, "btnFBAufbau_Click"))
                 Assert.Equal({"Nur Zahlen zwischen 40 und 100 eingeben"}, Messages)
                 BuildUp(d)
             End Sub)
        ' Taken before the refused click, to show that a failed check leaves the report untouched.
        Dim report = Fb.txtRichTextBox1.Text
        Pick(Fb.cbHeim, 0) : Fb.txtAnbindm.Text = "30" : Fb.txtBog.Text = "4"
        Answer(Sub() Click(Fb, "btnHydraul_Click"))
        Assert.Equal({"Nur Zahlen zwischen 1 und 20 eingeben"}, Messages)
        Assert.Equal(report, Fb.txtRichTextBox1.Text)
        Fb.txtAnbindm.Text = "5"
        Answer(Sub() Click(Fb, "btnHydraul_Click"))
        ' After one refused and one accepted click, the valve is counted once.
        Assert.Equal(1, ValveConnectionTable(0, 0, 0))
    End Sub

    <Fact>
    Sub BpPpPipeTakesItsOwnEntries()
        Fb.rbtnBPPPRohr.Checked = True
        Try
            Building()
        Finally
            ' Restores the default pipe type on the shared form, even if Building throws.
            Fb.rbtnKstRohr.Checked = True
        End Try
        Assert.Equal(3, PipeTypeIndex)
        Assert.Equal("BP/PP-Rohr", PipeTypeNames(PipeTypeIndex))
    End Sub

    <Fact>
    Sub MortarBedTakesItsOwnConductivity()
        Building()
        Room("7", "12", "900", "0",
             Sub(d)
                 Dim w = frmWärmeDurchgangDialog
                 w.cbFussboden.SelectedIndex = 0 : w.txtStärke.Text = "65" : Click(w, "btnFBAufbau_Click")
                 w.cbDecke.SelectedIndex = 0 : w.txtStärke.Text = "30" : Click(w, "btnDeAddieren_Click")
                 ' The concrete's own addition stays with the concrete layer.
                 w.cbDecke.SelectedIndex = 3 : w.txtStärke.Text = "160" : Click(w, "btnDeAddieren_Click")
                 Click(w, "btnDeAufbau_Click")
                 w.cbBelag.SelectedIndex = 0 : w.txtStärke.Text = "20" : Click(w, "btnBelagAddieren_Click")
                 ' The covering at list index 0 shows a conductivity of 0.870.
                 Assert.Contains("0.870", w.TextBox1.Text)
                 Click(w, "btnBelag_Click")
                 Click(w, "btnWärmeWeiter_Click")
             End Sub)
        ' Its resistance is 20 mm over 870, that is 0.020 m / 0.870 ≈ 0.022989, compared to six
        ' decimal places.
        Assert.Equal(20 / 870, gSkpaBel(0), 6)
    End Sub

    <Fact>
    Sub RoomAfterOpeningTakesItsOwnCeiling()
        Building()
        Room("1", "12", "900", "0", AddressOf BuildUp)
        Hydraulics()
        Click(Fb, "btnFertig_Click")
        ' A full path in the scratch folder, typed into the file dialog the way a user types it.
        Dim report = IO.Path.GetFullPath("bericht.txt")
        Answer(Sub() Click(Fb, "mnuSaveItem_Click"), Sub(d) ChooseFile(d, report))
        ClearModules()
        Dim project = frmFbHzVerwaltenDialog
        Answer(Sub() Click(project, "mnuOpenItem_Click"), Sub(d) ChooseFile(d, report))
        ' Opened twice on purpose: the report must still hold room 1 only once.
        Answer(Sub() Click(project, "mnuOpenItem_Click"), Sub(d) ChooseFile(d, report))
        Assert.Equal(1, CurrentIndex)
        Dim opened = Fb.txtRichTextBox1.Text
        Assert.Equal(opened.IndexOf("NR: 1"), opened.LastIndexOf("NR: 1"))
        ' ClearModules wiped the building data, so it is entered again before room 2.
        Building()
        Room("2", "10", "700", "0", AddressOf BuildUp)
        Hydraulics()
        Assert.True(Fb.btnFertig.Visible)
        Click(Fb, "btnFertig_Click")
        Click(Fb, "btnZusamstell_Click")
        Assert.Contains("NR: 1", Fb.txtRichTextBox1.Text)
        Assert.Contains("NR: 2", Fb.txtRichTextBox1.Text)
        ' 12 + 10 = 22 m²; the first room's area came back from the opened file.
        Assert.Contains("Gesamtfläche belegt   m²: 22.00", Fb.txtRichTextBox1.Text)
    End Sub

    <Fact>
    Sub ValveAndFittingAreCountedInTheirOwnSizes()
        Building()
        Room("1", "12", "900", "0", AddressOf BuildUp)
        ' NMG entry 1 writes the valve box (DN 10) and entry 2 the fitting box (DN 15), so each
        ' keeps its own size.
        Pick(Fb.cbNMG, 1) : Pick(Fb.cbNMG, 2)
        Fb.txtAnbindm.Text = "5" : Fb.txtBog.Text = "4"
        Answer(Sub() Click(Fb, "btnHydraul_Click"))
        Assert.Equal({1, 1}, {ValveConnectionTable(0, 0, 0), ValveConnectionTable(0, 0, 1)})
        Assert.Equal({10, 15}, {gAnschl(0, 0), gAnschl1(0, 0)})
    End Sub

    <Fact>
    Sub MeanderAreaDialogStaysOpenForACorrection()
        Building()
        Room("8", "12", "900", "3",
             Sub(d)
                 frmMäanFlächDialog.txtLänge.Text = "40" : frmMäanFlächDialog.txtBreite.Text = "1"
                 ' 40 m is above the 0.1 to 30 range, so the dialog shows the message and stays
                 ' open for the new length.
                 Answer(Sub() Click(d, "btnFertig_Click"))
                 Assert.Equal({"Nur Zahlen zwischen 0,1 und 30 eingeben"}, Messages)
                 Assert.True(d.Visible)
                 frmMäanFlächDialog.txtLänge.Text = "3"
                 Click(d, "btnFertig_Click")
             End Sub,
             AddressOf BuildUp, AddressOf MeanderPipe)
        ' The corrected 3 × 1 gives 3 m².
        Assert.Equal(3.0, gMäanA(0))
    End Sub

    <Fact>
    Sub SplitPartsMustCoverTheHeatedArea()
        Building()
        Room("13", "20", "1500", "0", AddressOf BuildUp)
        Hydraulics(AddressOf Split)
        Fb.txtFläche2.Text = "40"
        ' 40 is outside 0.1 to 30 and is refused before any part is stored.
        Answer(Sub() Click(Fb, "btnFlächen_Click"))
        Assert.Equal({"Nur Zahlen zwischen 0,1 und 30 eingeben"}, Messages)
        Fb.txtFläche2.Text = "8" : Click(Fb, "btnFlächen_Click")
        Hydraulics()
        Fb.txtFläche2.Text = "9"
        ' 8 + 9 = 17 would exceed the 15.06 the parts must add up to, so it is refused with a
        ' message naming it too large.
        Answer(Sub() Click(Fb, "btnFlächen_Click"))
        Assert.Contains("grösser", Messages.Single())
        Fb.txtFläche2.Text = "5" : Click(Fb, "btnFlächen_Click")
        ' 8 + 5 = 13 still falls short of 15.06, so the button for further parts stays visible.
        Assert.True(Fb.btnFlächen.Visible)
        Hydraulics()
        Fb.txtFläche2.Text = "2.06" : Click(Fb, "btnFlächen_Click")
        Hydraulics()
        Assert.Contains("Teilfläche                    m²  8.00     5.00     2.06", Fb.txtRichTextBox1.Text)
        Assert.Equal(3, LoopCounts(0))
    End Sub

    <Fact>
    Sub DecimalCommaIsCheckedAsItIsStored()
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        ' Under de-DE a comma is the decimal separator, both for the checks and for the stored
        ' values.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            Fb.txtdAussen.Text = "-12" : Fb.txtdVorlauf.Text = "55" : Fb.txtdm.Text = "17" : Fb.txtWst.Text = "0,8" : Fb.txtDwert.Text = "0,55"
            Answer(Sub() Click(Fb, "btnGebäude_Click"))
            Assert.Empty(Messages)
            Assert.Equal(0.8, PipeWallThickness)
            Room("1", "", "900", "",
                 Sub(d)
                     Dim a = frmFlächenBerechDialog
                     a.txtLänge.Text = "30,5" : a.txtBreite.Text = "1"
                     ' 30,5 reads as 30.5, which is not below the 30.1 limit, so it is refused.
                     Answer(Sub() Click(d, "btnNächsteFl_Click"))
                     Assert.Equal({"Nur Zahlen zwischen 0,1 und 30 eingeben"}, Messages)
                     ' 0,5 × 24 = 12 is added; Fertig then adds 2 × 1 = 2, giving the 14 checked
                     ' below.
                     a.txtLänge.Text = "0,5" : a.txtBreite.Text = "24" : Click(d, "btnNächsteFl_Click")
                     a.txtLänge.Text = "2" : a.txtBreite.Text = "1" : Click(d, "btnFertig_Click")
                 End Sub,
                 Sub(d)
                     ' 0,5 × 2 = 1 m² of meander area.
                     frmMäanFlächDialog.txtLänge.Text = "0,5" : frmMäanFlächDialog.txtBreite.Text = "2"
                     Click(d, "btnFertig_Click")
                 End Sub,
                 Sub(d) d.Close(), Sub(d) d.Close())
            Assert.Equal(14.0, gRFläch(0))
            Assert.Equal(1.0, gMäanA(0))
        Finally
            ' The thread culture is restored so later tests parse numbers as before.
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub
End Class
