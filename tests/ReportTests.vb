''' <summary>
''' The report: summary, save and open of the calculation data, and printing.
''' </summary>
<Collection("Forms")>
Public Class ReportTests
    ''' <summary>
    ''' Every test drives the same form instance, so whatever one test leaves on it carries into the
    ''' next; the "Forms" collection keeps the tests from running at once.
    ''' </summary>
    Private ReadOnly Fb As frmFussbodHz = frmFussbodHzDialog

    Public Sub New()
        ' Each test starts in a new empty temp folder with the modules cleared, so bericht.ada and
        ' fehlt.ada are looked up there only.
        Fresh()
    End Sub

    ''' <summary>Two rooms of one area each, as btnHydraul_Click leaves them.</summary>
    Private Sub TwoRooms()
        ' Worked totals for the summary: occupied areas 10 + 15 = 25, heated areas 8 + 12 = 20,
        ' pipe 50 + 60 plus connections 5 + 5 = 120, water 6 + 6 = 12, and one DN 15 connection
        ' per room gives 2.
        For i = 0 To 1
            RoomNumbers(i) = CStr(i + 1) : gRVerw(i) = "Wohnen" : gRFläch(i) = 10 + 5 * i
            mdlFBHzBerechnung.TotalHeatingArea(i) = 8 + 4 * i
            PartialLengthTable(i, 0) = 50 + 10 * i : ConnectionLengthTable(i, 0) = 5 : WaterContentTable(i, 0) = 6
            ValveConnectionTable(i, 0, 0) = 1
        Next
        ' CurrentIndex is the zero-based index of the last room, so 1 means two rooms.
        CurrentIndex = 1
    End Sub

    <Fact>
    Sub SummaryAddsUpAllRooms()
        TwoRooms()
        KopfZeile()
        Click(Fb, "btnZusamstell_Click")
        Dim report = Fb.txtRichTextBox1.Text
        Assert.Contains("Gesamtfläche belegt   m²: 25.00", report)
        Assert.Contains("Beheizte Fläche(Rohr) m²: 20.00", report)
        Assert.Contains("Rohrmenge             m : 120.00", report)
        Assert.Contains("gesamt Wasserinhalt   l : 12.00", report)
        Assert.Contains("Anschlüsse        DN 15 : 2", report)
    End Sub

    <Fact>
    Sub SummaryCountsASingleRoomAfterASplitRoom()
        TwoRooms()
        ' Room 1 gets two parts in columns 1 and 2, while its column 0 still holds 50 and 5.
        gTeilFl(0, 1) = 6 : gTeilFl(0, 2) = 4 : LoopCounts(0) = 2
        PartialLengthTable(0, 1) = 30 : PartialLengthTable(0, 2) = 20
        ConnectionLengthTable(0, 1) = 2 : ConnectionLengthTable(0, 2) = 3
        Ergebnaddieren()
        ' Only the parts of the split room are summed (30 + 20 + 2 + 3), and its column-0 entries
        ' 50 and 5 are skipped, while the whole room adds its column 0 (60 + 5), giving 120.
        Assert.Equal(60 + 5 + 30 + 20 + 2 + 3, gSumRohr)
    End Sub

    <Fact>
    Sub SavedDataAreReadBack()
        TwoRooms()
        gdAussen = -12 : gdVorl = 55 : PipeTypeIndex = 3 : PipeTypeNames(3) = "BP/PP-Rohr"
        LayerRow = 1 : gMatl(0, 0) = "Estrich" : gMatl(1, 1) = "Beton" : LayerThicknesses(1, 1) = 160
        CircuitIndex = 2 : gTeilFl(0, 1) = 6.5D : ResistanceTable(1, 2) = 40.5
        ' ChangeExtension with an empty extension keeps the dot, so FileName is "bericht." and the
        ' data file comes out as bericht.ada.
        FileName = IO.Path.ChangeExtension("bericht.txt", "")
        Schreiben()
        Assert.True(IO.File.Exists("bericht.ada"))
        ' Writing must not move the room, circuit or layer counters.
        Assert.Equal({1, 2, 1}, {CurrentIndex, CircuitIndex, LayerRow})
        ' The second room records the circuit and layer counts that were written for it.
        Dim fields = IO.File.ReadAllText("bericht.ada").Split(","c).ToList()
        ' Fields are split on commas with their quotes kept, so the room number is found as the
        ' quoted string.
        Dim room2 = fields.IndexOf("""2""")
        Assert.Equal({"2", "1"}, {fields(room2 - 4), fields(room2 - 3)})
        ' Everything checked below must therefore come back from the file through Lesen.
        ClearModules()
        FileName = IO.Path.ChangeExtension("bericht.txt", "")
        Lesen()
        Assert.Equal({1, 2, 1}, {CurrentIndex, CircuitIndex, LayerRow})
        Assert.Equal(-12, gdAussen)
        Assert.Equal(55.0, gdVorl)
        Assert.Equal("BP/PP-Rohr", PipeTypeNames(3))
        Assert.Equal({"1", "2"}, {RoomNumbers(0), RoomNumbers(1)})
        Assert.Equal(15.0, gRFläch(1))
        Assert.Equal(60.0, PartialLengthTable(1, 0))
        Assert.Equal("Estrich", gMatl(0, 0))
        Assert.Equal(160.0, LayerThicknesses(1, 1))
        Assert.Equal(6.5D, gTeilFl(0, 1))
        Assert.Equal(40.5, ResistanceTable(1, 2))
    End Sub

    <Fact>
    Sub OpeningWithoutDataFileKeepsTheData()
        TwoRooms()
        ' No fehlt.ada exists in the fresh folder, so Lesen finds nothing to read and the two
        ' rooms must stay as they were.
        FileName = IO.Path.ChangeExtension("fehlt.txt", "")
        Lesen()
        Assert.Equal(1, CurrentIndex)
        Assert.Equal("2", RoomNumbers(1))
    End Sub

    <Fact>
    Sub PrintingPutsALongReportOnSeveralPages()
        Dim text = String.Join(vbLf, Enumerable.Range(1, 150).Select(Function(i) "Raum " & i & "  Rohrabstand 200 mm"))
        Fb.txtRichTextBox1.Text = text
        ' The print handler and its remaining-text field are private, so they are reached by
        ' reflection.
        Dim toPrint = GetType(frmFussbodHz).GetField("StringToPrint", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim printPage = GetType(frmFussbodHz).GetMethod("PrintDocument1_PrintPage", BindingFlags.NonPublic Or BindingFlags.Instance)
        toPrint.SetValue(Fb, text)
        Dim printed = "", pages = 0
        ' 850 × 1100 is a letter page in hundredths of an inch; the margin rectangle below leaves
        ' 100 on each side, 650 × 900.
        Using page As New Bitmap(850, 1100), g = Graphics.FromImage(page)
            Dim e As Printing.PrintPageEventArgs
            Do
                ' New arguments for each page, as a print run passes them, with HasMorePages
                ' starting false.
                e = New Printing.PrintPageEventArgs(g, New Rectangle(100, 100, 650, 900), New Rectangle(0, 0, 850, 1100), Nothing)
                Dim before = CStr(toPrint.GetValue(Fb))
                printPage.Invoke(Fb, {Fb, e})
                pages += 1
                ' On a page with more to follow, the printed part is what the handler removed from
                ' the field; on the last page it is all that was left.
                printed &= If(e.HasMorePages, before.Substring(0, before.Length - CStr(toPrint.GetValue(Fb)).Length), before)
            Loop While e.HasMorePages And pages < 20
        End Using
        ' At least two pages for 150 lines, and fewer than 20, so the handler ended the run and
        ' not the cap; the joined pieces must rebuild the text with nothing lost or repeated.
        Assert.InRange(pages, 2, 19)
        Assert.Equal(text, printed)
    End Sub
End Class
