' Builds the text of the underfloor-heating calculation report: a header page written to a file,
' and per-room and summary text blocks kept in public strings for display. Columns are aligned by
' padding with spaces. LeerZeich, AbstandMäan and AbstandTeilFl compute the pad widths into
' MaterialPadWidths and ColumnPadWidths, so they must run for the current CurrentIndex and
' CircuitIndex before TextZeig or Text2Zeig read them. TextZeig builds the room header and layer
' table, may blank surplus layer rows through Anzeigschluss, and hands off to TextZeig3, which
' adds temperatures, outputs and pipe data and stores the block in gErgeb(CurrentIndex). Text2Zeig
' and Zusammenstell fill gErgeb1 and gZusammstell. Vergleich uses the circuit's pressure loss to
' decide whether to offer splitting the area.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Module mdlAnzeig
	
	Public PrintCounterB As Integer
	Public SpareCounterJ3 As Integer
	Public SpareCounterZe As Integer
	Public PrintCounterA As Integer
	Public SplitMode As Integer
	''' <summary>
	''' Incremented by Vergleich each time the split dialog has been shown and closed; nothing in
	''' this module resets it.
	''' </summary>
	Public SplitDialogCount As Integer
	
	''' <summary>
	''' First header line of the file page, set and printed by Seite1Druck.
	''' </summary>
	Public ReportSubtitle As String
	
	' Deklaration String für Überschrift
	Public ReportTitle As String
	''' <summary>
	''' Printed in order B to F as the last lines of the header page; header A is not printed there.
	''' </summary>
	Public SectionHeaderA As String
	Public SectionHeaderB As String
	Public SectionHeaderC As String
	Public SectionHeaderD As String
	Public SectionHeaderE As String
	Public SectionHeaderF As String
	''' <summary>
	''' The long separator frames the file header, and the short one divides sections of the
	''' on-screen text. The text builders read SeparatorShort without setting it.
	''' </summary>
	Public SeparatorLong As String
	Public SeparatorShort As String
	Public SeparatorMedium As String
	''' <summary>
	''' Line break used by all the text builders. Seite1Druck and TextZeig assign it; Text2Zeig,
	''' Zusammenstell and Vergleich do not.
	''' </summary>
	Public NewLine As String
	''' <summary>
	''' Private buffers that join the room text and the partial-area table before they are copied to
	''' the public results.
	''' </summary>
	Dim mErgeb As String
	Dim mErgeb1 As String
	Public CarriageReturn As String
	Public Zeile As String
	Public GenericCounter As Integer
	''' <summary>
	''' Spaces after each material name, indexed by room and layer slot, so that name plus padding
	''' fills 23 characters. TextZeig reads slot CeilingLayerCount+2 here, so with this second bound
	''' of 10 CeilingLayerCount may be at most 8. A slot that LeerZeich never set keeps 0 and pads
	''' nothing.
	''' </summary>
	Public MaterialPadWidths(85, 10) As Short
	''' <summary>
	''' AbstandMäan sets slots 0–8 and AbstandTeilFl sets 9–32. LeerZeich sets 29 up to
	''' 28+CeilingLayerCount. Slots 29–31 are shared, so whichever of LeerZeich and AbstandTeilFl ran
	''' last decides the padding in both TextZeig and Text2Zeig.
	''' </summary>
	Public ColumnPadWidths(40) As Short
	Public DruckText As String
	Public Ueber1 As String
	Public Ansicht As String
	
	' Zeilen in RichTextbox Anzeige
	Public LineOfText As String
	
	Public StringToPrint As String
	
	Public FloorHeatingText As String
	
	''' <summary>
	''' Address column widths. Seite1Druck takes them as the lengths of Persodat entries and uses
	''' them as TAB columns; Len of an unset entry is 0.
	''' </summary>
	Public CustomerFieldWidth As Short
	
	Public StreetFieldWidth As Short
	
	Public PostcodeFieldWidth As Short
	
	Public SiteStreetFieldWidth As Short
	
	Public SitePostcodeFieldWidth As Short
	
	Public HouseNumberFieldWidth As Short
	
	Public SiteHouseNumberFieldWidth As Short
	
	Public SpareFieldWidth8 As Short
	
	Public SpareFieldWidth9 As Short
	Public Zeigen As String
	
	''' <summary>
	''' File number for the header file, taken from FreeFile on each Seite1Druck call.
	''' </summary>
	Public DateiNr As Integer
	''' <summary>
	''' Finished report text per room, indexed by CurrentIndex from 0 to 85 and written by
	''' TextZeig3.
	''' </summary>
	Public gErgeb(85) As String
	Public Ergebnis As String
	''' <summary>
	''' The three parts of one room's text: the header, the layer table, and the rest from
	''' TextZeig3. They keep their values between calls.
	''' </summary>
	Public Ergeb1 As String
	Public Ergeb2 As String
	Public Ergeb3 As String
	Public ResultList(85) As String
	''' <summary>
	''' Partial-area table from Text2Zeig. It is a single string, so it holds only the table of the
	''' room built most recently.
	''' </summary>
	Public gErgeb1 As String
	''' <summary>
	''' Material names per room and layer slot. TextZeig prints slots 1 to 5 under the ceiling
	''' heading, and slot 0 plus CeilingLayerCount+1 and +2 under the floor heading. Anzeigschluss
	''' may blank slot 4 or 5.
	''' </summary>
	Public gMatl(85, 15) As String
	''' <summary>
	''' Thicknesses with the same indexing as gMatl, shown with format ##0.0. Anzeigschluss zeroes a
	''' thickness together with the name it blanks.
	''' </summary>
	Public LayerThicknesses(85, 15) As Double
	Public gErgebnis As String
	Public gErgebnis1 As String
	
	''' <summary>
	''' Fixed-width font. The reports align columns by counting characters, which only lines up when
	''' every character has the same width.
	''' </summary>
	Public PrintFont As New System.Drawing.Font("Courier New", 10)
	
	''' <summary>
	''' Writes the header page to the file FussbodHz in the current directory; Output mode replaces
	''' any earlier content. It also sets the pipe names, titles, separators and address widths that
	''' the Print columns and later text builders rely on, so Persodat must be filled first.
	''' </summary>
	Public Sub Seite1Druck()
		' NewLine is CR LF and is shared with the text builders; CarriageReturn is the bare CR
		' appended to file lines.
		NewLine = vbNewLine
		CarriageReturn = Chr(13)
		DateiNr = FreeFile
		
		Dim Name As String
		Name = "FussbodHz"
		
		
		' Pipe names are indexed from 1. Seite1Druck prints the one at LoopIndex, and TextZeig3
		' prints the one at PipeTypeIndex.
		PipeTypeNames(1) = "Pe-X-Rohr"
		PipeTypeNames(2) = "Cu-Rohr"
		PipeTypeNames(3) = "BP/PP-Rohr"
		ReportSubtitle = "zenmerix-p die kleinen Hilfen"
		ReportTitle = "Berechnung der Fussbodenheizung"
		SeparatorLong = "--------------------------------------------------------------------------"
		SeparatorShort = "--------------------------------------------------------------------"
		
		CustomerFieldWidth = Len(Persodat(3))
		StreetFieldWidth = Len(Persodat(5))
		HouseNumberFieldWidth = Len(Persodat(6))
		PostcodeFieldWidth = Len(Persodat(8))
		SiteStreetFieldWidth = Len(Persodat(10))
		SiteHouseNumberFieldWidth = Len(Persodat(11))
		SitePostcodeFieldWidth = Len(Persodat(13))
		
		' Datei1 anlegen
		
		DateiNr = FreeFile
		' Print writes no line end of its own. A row ends either with the appended CR, or when the
		' next Print starts with TAB(1) while the position is past column 1, because TAB then
		' moves to the next line.
		FileOpen(DateiNr, Name, OpenMode.Output)
		' Überschrift und Titel
		Print(DateiNr, CurrentIndex)
		' TAB with a column below 1 moves to column 1, so both TAB(0) calls just start at the left
		' edge.
		Print(DateiNr, TAB(0), TAB(0), ReportSubtitle & CarriageReturn)
		Print(DateiNr, SeparatorLong & CarriageReturn)
		Print(DateiNr, TAB(1), "Projekt Nr.: ", TAB(16), Persodat(0), TAB(25), "bearbeitet von: ", TAB(41), Persodat(1), TAB(58), "Datum:", TAB(63), Persodat(2) & CarriageReturn)
		' These columns are just the summed lengths of earlier fields. If such a column lies left of
		' the current position, Print moves to it on the next line.
		Print(DateiNr, TAB(1), "für: ", TAB(16), Persodat(3), TAB(CustomerFieldWidth), Persodat(4))
		Print(DateiNr, TAB(1), "in: ", TAB(16), Persodat(5), TAB(StreetFieldWidth), Persodat(6), TAB(StreetFieldWidth + HouseNumberFieldWidth), Persodat(8), TAB(StreetFieldWidth + HouseNumberFieldWidth + PostcodeFieldWidth), Persodat(7))
		Print(DateiNr, TAB(1), "Telefon: ", TAB(16), Persodat(9) & CarriageReturn)
		Print(DateiNr, TAB(1), "B.V.: ", TAB(16), Persodat(10), TAB(SiteStreetFieldWidth), Persodat(11), TAB(SiteStreetFieldWidth + SiteHouseNumberFieldWidth), Persodat(13), TAB(SitePostcodeFieldWidth + SiteHouseNumberFieldWidth + SiteStreetFieldWidth), Persodat(12))
		Print(DateiNr, TAB(1), "Telefon: ", TAB(16), Persodat(14))
		Print(DateiNr, TAB(1), SeparatorLong & CarriageReturn)
		
		Print(DateiNr, ReportTitle & CarriageReturn)
		' Indices 1 to 3 are the ones set above; any other LoopIndex prints whatever the array
		' already holds there.
		Print(DateiNr, TAB(1), "Rohrmaterial : ", TAB(16), PipeTypeNames(LoopIndex))
		Print(DateiNr, TAB(1), SeparatorLong)
		' differentes Papier einlegen!!!!
		Print(DateiNr, TAB(1), SectionHeaderB)
		Print(DateiNr, TAB(1), SectionHeaderC)
		Print(DateiNr, TAB(1), SectionHeaderD)
		Print(DateiNr, TAB(1), SectionHeaderE)
		Print(DateiNr, TAB(1), SectionHeaderF)
		' Closing releases the file number, so a later FreeFile can return it again.
		FileClose(DateiNr)
	End Sub
	
	''' <summary>
	''' Builds one room's report text in three parts: Ergeb1 holds the room header, Ergeb2 the layer
	''' table, and Ergeb3 comes from TextZeig3, which also joins the parts. LeerZeich must have run
	''' for this room first, because the padding comes from MaterialPadWidths and ColumnPadWidths 29
	''' to 31.
	''' </summary>
	Public Sub TextZeig()
		Dim erg1, erg2 As String
		
		' Set here as well as in Seite1Druck, so the room text has line breaks even if the header
		' page was never written.
		NewLine = vbNewLine ' bei .NET
		
		' Überleitung
		Ergeb1 = "Raum:" & NewLine & "NR: " & RoomNumbers(CurrentIndex) & "         Verwendung: " & gRVerw(CurrentIndex) & "     Fläche: " & gRFläch(CurrentIndex) & " m²" & "      D-Wert: " & gDwert(CurrentIndex) & NewLine & SeparatorShort & NewLine & "Fussboden Aufbau" & NewLine & " a)Decke                           b) Fussboden" & NewLine & "    Material        Stärke/Dicke       Material        Stärke/Dicke" & NewLine
		
		' The left column prints layer slots 1–3, with 4 and 5 added below. The right column
		' prints slot 0, then CeilingLayerCount+1 and CeilingLayerCount+2, so CeilingLayerCount+2 must not
		' exceed 15.
		Ergeb2 = "    " & gMatl(CurrentIndex, 1) & Space(MaterialPadWidths(CurrentIndex, 1)) & Format(LayerThicknesses(CurrentIndex, 1), "##0.0") & Space(ColumnPadWidths(29)) & gMatl(CurrentIndex, 0) & Space(MaterialPadWidths(CurrentIndex, 0)) & Format(LayerThicknesses(CurrentIndex, 0), "##0.0") & NewLine & "    " & gMatl(CurrentIndex, 2) & Space(MaterialPadWidths(CurrentIndex, 2)) & Format(LayerThicknesses(CurrentIndex, 2), "##0.0") & Space(ColumnPadWidths(30)) & gMatl(CurrentIndex, CeilingLayerCount + 1) & Space(MaterialPadWidths(CurrentIndex, CeilingLayerCount + 1)) & Format(LayerThicknesses(CurrentIndex, CeilingLayerCount + 1), "##0.0") & NewLine & "    " & gMatl(CurrentIndex, 3) & Space(MaterialPadWidths(CurrentIndex, 3)) & Format(LayerThicknesses(CurrentIndex, 3), "##0.0") & Space(ColumnPadWidths(31)) & gMatl(CurrentIndex, CeilingLayerCount + 2) & Space(MaterialPadWidths(CurrentIndex, CeilingLayerCount + 2)) & Format(LayerThicknesses(CurrentIndex, CeilingLayerCount + 2), "##0.0") & NewLine
		
		' Anzeigschluss falls mehr als 4 Materialien ausgewählt sind, diese SChichtdicke = Null setzen
		Call Anzeigschluss()
		' The rows for slots 4 and 5 have no right-hand entry. Each is built after an
		' Anzeigschluss call, so a slot it blanked prints only indentation, padding and 0.0.
		erg1 = "    " & gMatl(CurrentIndex, 4) & Space(MaterialPadWidths(CurrentIndex, 4)) & Format(LayerThicknesses(CurrentIndex, 4), "##0.0") & NewLine
		Ergeb2 = Ergeb2 & erg1
		' This second call can blank slot 5 after the first call blanked slot 4. An empty slot 4
		' never sorts after the last ceiling name, so the first test fails and the slot 5 test is
		' reached.
		Call Anzeigschluss()
		erg2 = "    " & gMatl(CurrentIndex, 5) & Space(MaterialPadWidths(CurrentIndex, 5)) & Format(LayerThicknesses(CurrentIndex, 5), "##0.0") & NewLine
		Ergeb2 = Ergeb2 & erg2
		
		' TextZeig3 completes and stores the text. Called on its own, it reuses Ergeb1 and Ergeb2
		' from the last TextZeig call, whichever room that was.
		Call TextZeig3()
	End Sub
	
	''' <summary>
	''' Appends the temperature, heat output and pipe sections. Each pipe row puts the spiral value
	''' first, then ColumnPadWidths 0 to 8 spaces, then the meander value, so AbstandMäan must have
	''' run for the same CurrentIndex and CircuitIndex. Example: spacing 150 prints as "150"
	''' followed by 17 spaces, and the meander value starts 20 characters after it.
	''' </summary>
	Public Sub TextZeig3()
		' The format patterns set the minimum number of digits: "#00" shows 8 as "08", and
		' "##0.00" shows 3.456 as "3.46". TotalHeatingArea is qualified because the
		' mdlFBHzBerechnung member is read per room here, while Zusammenstell reads the
		' mdlAdditionen one.
		Ergeb3 = SeparatorShort & NewLine & "Temperaturen: " & NewLine & "Aussen                     " & "°C  : " & gdAussen & NewLine & "Innen                      °C   : " & IndoorTemperatures(CurrentIndex) & NewLine & "Unter Decke                °C   : " & UnderfloorTemperatures(CurrentIndex) & NewLine & "Fussboden                  °C   : " & gdFbTemp(CurrentIndex) & NewLine & "Vorlauf                    °C   : " & gdVorl & NewLine & "Rücklauf                   °C   : " & gdRueckl & NewLine & "Spreizung                  °C   : " & 8 & NewLine & "Mittlere                   °C   : " & Format(MeanWaterTemperature, "#00") & NewLine & "Wand                       °C   : " & Format(gdWand(CurrentIndex), "#00") & NewLine & SeparatorShort & NewLine & "Wärmeleistungen:" & NewLine & "Wärmebedarf:                     W  " & gQraum(CurrentIndex) & NewLine & "Wärmeleistung pro m²           W/m² " & Format(FloorHeatFlux, "#00.00") & NewLine & "Wärmeleistung Fussboden Gesamt   W  " & Format(TotalHeatOutput(CurrentIndex), "##00") & NewLine & "Wärmeleistung Mäander pro m²   W/m² " & Format(gQAMäan(CurrentIndex), "##0.00") & NewLine & "Wärmeleistung Fussboden (Mäander)W  " & Format(gQMäan(CurrentIndex), "##00") & NewLine & "Wärmeleistung Decke (Unten)      W  " & Format(CeilingHeatOutput(CurrentIndex), "###0") & NewLine & "Heizfläche Spiral                m² " & Format(gRgFläch(CurrentIndex), "###0.00") & NewLine & "Heizfläche Mäander               m² " & Format(gMäanA(CurrentIndex), "#0.00") & NewLine & "Heizfläche gesamt                m² " & Format(mdlFBHzBerechnung.TotalHeatingArea(CurrentIndex), "###0.00") & NewLine & "Wärmebedarf Über/Unterdeckung    W  " & Format(gQunt(CurrentIndex), "###0") & NewLine & SeparatorShort & NewLine & "RohrLeitung:" & NewLine & "Verlegeart                        Spiral           Mäander" & NewLine & "Rohrmaterial / Durchmesser        " & PipeTypeNames(PipeTypeIndex) & " / " & PipeOuterDiameter & NewLine & "Rohrabstand                   mm  " & Format(FloorPipeSpacings(CurrentIndex), "##00") & Space(ColumnPadWidths(0)) & Format(gRaMäan(CurrentIndex), "#00") & NewLine & "Anschlüsse DN                 mm  " & Format(gAnschl(CurrentIndex, 0), "#00") & "/" & Format(gAnschl1(CurrentIndex, 0), "#00") & Space(ColumnPadWidths(8)) & Format(gAnschlMäan(CurrentIndex), "#00") & "/" & Format(gAnschl1Mäan(CurrentIndex), "#00") & NewLine & "Rohr-Reibungswiderstand     mb/m  " & Format(ResistancePerMetreByIndex(CurrentIndex), "0.00") & Space(ColumnPadWidths(1)) & Format(gPMäan(CurrentIndex), "0.00") & NewLine & "Rohr-Einzelwiderstände    (zeta)  " & Format(gSumZetha(CurrentIndex, CircuitIndex), "##0.0") & Space(ColumnPadWidths(2)) & Format(gMäanSumZetha(CurrentIndex), "##0.0") & NewLine & "Wasser-Durchfluss            l/h  " & Format(gVolumen(CurrentIndex, CircuitIndex), "##0.00") & Space(ColumnPadWidths(3)) & Format(gVolMäan(CurrentIndex), "##0.00") & NewLine & "RohrReibung Fussboden         mb  " & Format(ResistanceTable(CurrentIndex, CircuitIndex), "##0.00") & Space(ColumnPadWidths(4)) & Format(gMäanRr(CurrentIndex), "##0.00") & NewLine & "RohrLänge Fussboden            m  " & Format(PartialLengthTable(CurrentIndex, CircuitIndex), "#0.00") & Space(ColumnPadWidths(5)) & Format(gRLgMäan(CurrentIndex), "#0.00") & NewLine & "Länge der Anbindeleitung       m  " & Format(ConnectionLengthTable(CurrentIndex, CircuitIndex), "#0.00") & Space(ColumnPadWidths(6)) & Format(gRlgAnbMäan(CurrentIndex), "#0.00") & NewLine & "Wasserinhalt der Rohrleitung   l  " & Format(WaterContentTable(CurrentIndex, CircuitIndex), "##0.00") & Space(ColumnPadWidths(7)) & Format(gRInhMäan(CurrentIndex), "##0.00") & NewLine
		
		mErgeb = Ergeb1 & Ergeb2 & Ergeb3
		' Overwrites any earlier text for this room, so rebuilding a room replaces its text rather
		' than appending to it.
		gErgeb(CurrentIndex) = mErgeb
	End Sub
	
	''' <summary>
	''' Compares the current circuit's pressure loss with 100 mb; a value of exactly 100 does not
	''' count as above it. Above 100, the split dialog opens modally with the value in its text box,
	''' so 150.26 shows as "150.3". Otherwise the finish button on the main dialog is made visible.
	''' </summary>
	Public Sub Vergleich()
		If ResistanceTable(CurrentIndex, CircuitIndex) > 100 Then
			mdlFormen.frmTeilFlDialog.TextBox1.Text = "Der Druckverlust der Fussbodenfläche beträgt: " & Format(ResistanceTable(CurrentIndex, CircuitIndex), "##0.0") & " mb." & NewLine & "Soll die Fläche aufgeteilt werden?"
			mdlFormen.frmTeilFlDialog.ShowDialog()
			' Counted after ShowDialog returns, so the count rises whatever the user answered.
			SplitDialogCount = SplitDialogCount + 1
		Else
			' Only made visible here; this module never hides it again.
			mdlFormen.frmFussbodHzDialog.btnFertig.Visible = True
		End If
	End Sub
	
	''' <summary>
	''' Builds the table of up to four partial areas into gErgeb1, one column for each index 1 to 4
	''' of the per-circuit arrays. Each gap comes from AbstandTeilFl and makes a value plus its gap
	''' 9 characters wide. For example, an area of 12.5 prints as "12.50" followed by 4 spaces, and
	''' a connection "15/10" followed by 6 minus 2 spaces also totals 9.
	''' </summary>
	Public Sub Text2Zeig()
		mErgeb1 = ""
		
		mErgeb1 = SeparatorShort & NewLine & "TeilFächen und Rohrwiderstände:" & NewLine & "Teilfäche Nr.:                      1        2        3        4" & NewLine & "Teilfläche                    m²  " & Format(gTeilFl(CurrentIndex, 1), "#0.00") & Space(ColumnPadWidths(9)) & Format(gTeilFl(CurrentIndex, 2), "#0.00") & Space(ColumnPadWidths(16)) & Format(gTeilFl(CurrentIndex, 3), "#0.00") & Space(ColumnPadWidths(23)) & Format(gTeilFl(CurrentIndex, 4), "#0.00") & NewLine & "Anschluss                   DN    " & Format(gAnschl(CurrentIndex, 1), "#00") & "/" & Format(gAnschl1(CurrentIndex, 1), "#00") & Space(ColumnPadWidths(30)) & Format(gAnschl(CurrentIndex, 2), "#00") & "/" & Format(gAnschl1(CurrentIndex, 2), "#00") & Space(ColumnPadWidths(31)) & Format(gAnschl(CurrentIndex, 3), "#00") & "/" & Format(gAnschl1(CurrentIndex, 3), "#00") & Space(ColumnPadWidths(32)) & Format(gAnschl(CurrentIndex, 4), "#00") & "/" & Format(gAnschl1(CurrentIndex, 4), "#00") & NewLine & "Rohr-Einzelwiderstände    (zeta)  " & Format(gSumZetha(CurrentIndex, 1), "##0.0") & Space(ColumnPadWidths(10)) & Format(gSumZetha(CurrentIndex, 2), "##0.0") & Space(ColumnPadWidths(17)) & Format(gSumZetha(CurrentIndex, 3), "##0.0") & Space(ColumnPadWidths(24)) & Format(gSumZetha(CurrentIndex, 4), "##0.0") & NewLine & "Wasser-Durchfluss            l/h  " & Format(gVolumen(CurrentIndex, 1), "##0.00") & Space(ColumnPadWidths(11)) & Format(gVolumen(CurrentIndex, 2), "##0.00") & Space(ColumnPadWidths(18)) & Format(gVolumen(CurrentIndex, 3), "##0.00") & Space(ColumnPadWidths(25)) & Format(gVolumen(CurrentIndex, 4), "##0.00") & NewLine & "RohrReibung Fussboden         mb  " & Format(ResistanceTable(CurrentIndex, 1), "##0.00") & Space(ColumnPadWidths(12)) & Format(ResistanceTable(CurrentIndex, 2), "##0.00") & Space(ColumnPadWidths(19)) & Format(ResistanceTable(CurrentIndex, 3), "##0.00") & Space(ColumnPadWidths(26)) & Format(ResistanceTable(CurrentIndex, 4), "##0.00") & NewLine & "RohrLänge Fussboden            m  " & Format(PartialLengthTable(CurrentIndex, 1), "#0.00") & Space(ColumnPadWidths(13)) & Format(PartialLengthTable(CurrentIndex, 2), "#0.00") & Space(ColumnPadWidths(20)) & Format(PartialLengthTable(CurrentIndex, 3), "#0.00") & Space(ColumnPadWidths(27)) & Format(PartialLengthTable(CurrentIndex, 4), "#0.00") & NewLine & "Länge der Anbindeleitung       m  " & Format(ConnectionLengthTable(CurrentIndex, 1), "#0.00") & Space(ColumnPadWidths(14)) & Format(ConnectionLengthTable(CurrentIndex, 2), "#0.00") & Space(ColumnPadWidths(21)) & Format(ConnectionLengthTable(CurrentIndex, 3), "#0.00") & Space(ColumnPadWidths(28)) & Format(ConnectionLengthTable(CurrentIndex, 4), "#0.00") & NewLine & "Wasserinhalt der Rohrleitung   l  " & Format(WaterContentTable(CurrentIndex, 1), "##0.00") & Space(ColumnPadWidths(15)) & Format(WaterContentTable(CurrentIndex, 2), "##0.00") & Space(ColumnPadWidths(22)) & Format(WaterContentTable(CurrentIndex, 3), "##0.00") & Space(ColumnPadWidths(29)) & Format(WaterContentTable(CurrentIndex, 4), "##0.00") & NewLine
		
		gErgeb1 = mErgeb1
	End Sub
	
	''' <summary>
	''' Builds the material summary into gZusammstell from totals already held in module-level
	''' fields. It computes nothing itself, so those totals must be summed before it runs. The
	''' trailing blank line separates it from any text that follows.
	''' </summary>
	Public Sub Zusammenstell()
		gZusammstell = SeparatorShort & NewLine & "ZuSammenstellung der Fussbodenheizung (Materialien)" & NewLine & SeparatorShort & NewLine & "Gesamtfläche belegt   m²: " & Format(gSumFläch, "###0.00") & NewLine & "Beheizte Fläche(Rohr) m²: " & Format(mdlAdditionen.TotalHeatingArea, "###0.00") & NewLine & "Rohrmenge             m : " & Format(gSumRohr, "###0.00") & NewLine & "gesamt Wasserinhalt   l : " & Format(gWasserinh, "##0.00") & NewLine & "Anschlüsse        DN 15 : " & Format(Valve15Count, "##0") & NewLine & "Anschlüsse        DN 10 : " & Format(Valve10Count, "##0") & NewLine & NewLine
	End Sub
	
	''' <summary>
	''' Computes the padding for the layer table: each name is padded to 23 characters and each
	''' left-column thickness to 10. Example: "Estrich" has 7 characters and gets 16 spaces.
	''' </summary>
	Public Sub LeerZeich()
		Dim j As Integer
		
		' Slot 0's width is measured from MaterialGrid at LayerIndex rather than from gMatl slot
		' 0. The first floor row lines up only if that entry has the same length as
		' gMatl(CurrentIndex, 0).
		MaterialPadWidths(CurrentIndex, 0) = 23 - MaterialGrid(CurrentIndex, LayerIndex).Length
		
		' If CeilingLayerCount is 0 or below, the loop does nothing and only slot 0 is updated.
		For j = 1 To CeilingLayerCount
			' Every name in slots 1..CeilingLayerCount must be assigned, because .Length on an unset
			' slot throws. A name longer than 23 characters gives a negative width, and Space then
			' throws when the report is built.
			MaterialPadWidths(CurrentIndex, j) = 23 - gMatl(CurrentIndex, j).Length
			' 28 + j must stay within 40, so CeilingLayerCount may be at most 12. Example: a thickness
			' of 12.5 formats as "12.5", giving 10 - 4 = 6 spaces.
			ColumnPadWidths(28 + j) = 10 - Format(LayerThicknesses(CurrentIndex, j), "##0.0").Length
		Next 
	End Sub
	
	''' <summary>
	''' Sets ColumnPadWidths 0 to 8 so that each spiral value plus its gap spans 20 characters in
	''' TextZeig3. Slot 8 uses 17 because the connection cell also carries "/" and a second number
	''' of at least two digits: "15/10" plus 15 spaces is 20. A value longer than its budget gives a
	''' negative width, which Space rejects.
	''' </summary>
	Public Sub AbstandMäan()
		ColumnPadWidths(0) = 20 - Format(FloorPipeSpacings(CurrentIndex), "##00").Length
		ColumnPadWidths(1) = 20 - Format(ResistancePerMetreByIndex(CurrentIndex), "0.00").Length
		ColumnPadWidths(2) = 20 - Format(gSumZetha(CurrentIndex, CircuitIndex), "##0.0").Length
		ColumnPadWidths(3) = 20 - Format(gVolumen(CurrentIndex, CircuitIndex), "##0.00").Length
		ColumnPadWidths(4) = 20 - Format(ResistanceTable(CurrentIndex, CircuitIndex), "##0.00").Length
		ColumnPadWidths(5) = 20 - Format(PartialLengthTable(CurrentIndex, CircuitIndex), "#0.00").Length
		ColumnPadWidths(6) = 20 - Format(ConnectionLengthTable(CurrentIndex, CircuitIndex), "#0.00").Length
		ColumnPadWidths(7) = 20 - Format(WaterContentTable(CurrentIndex, CircuitIndex), "##0.00").Length
		ColumnPadWidths(8) = 17 - Format(gAnschl(CurrentIndex, CircuitIndex), "#00").Length
	End Sub
	
	''' <summary>
	''' Sets the gaps for Text2Zeig so that each value plus its gap spans 9 characters. Slots 9 to
	''' 15 serve area 1, 16 to 22 area 2 and 23 to 29 area 3. Slots 30 to 32 hold the connection
	''' sizes of areas 1 to 3, with a budget of 6 because "/" and a second two-digit size follow.
	''' Area 4 is the last column and needs no gap.
	''' </summary>
	Public Sub AbstandTeilFl()
		ColumnPadWidths(9) = 9 - Format(gTeilFl(CurrentIndex, 1), "#0.00").Length
		ColumnPadWidths(10) = 9 - Format(gSumZetha(CurrentIndex, 1), "##0.0").Length
		ColumnPadWidths(11) = 9 - Format(gVolumen(CurrentIndex, 1), "##0.00").Length
		ColumnPadWidths(12) = 9 - Format(ResistanceTable(CurrentIndex, 1), "##0.00").Length
		ColumnPadWidths(13) = 9 - Format(PartialLengthTable(CurrentIndex, 1), "#0.00").Length
		ColumnPadWidths(14) = 9 - Format(ConnectionLengthTable(CurrentIndex, 1), "#0.00").Length
		ColumnPadWidths(15) = 9 - Format(WaterContentTable(CurrentIndex, 1), "##0.00").Length
		ColumnPadWidths(16) = 9 - Format(gTeilFl(CurrentIndex, 2), "#0.00").Length
		ColumnPadWidths(17) = 9 - Format(gSumZetha(CurrentIndex, 2), "##0.0").Length
		ColumnPadWidths(18) = 9 - Format(gVolumen(CurrentIndex, 2), "##0.00").Length
		ColumnPadWidths(19) = 9 - Format(ResistanceTable(CurrentIndex, 2), "##0.00").Length
		ColumnPadWidths(20) = 9 - Format(PartialLengthTable(CurrentIndex, 2), "#0.00").Length
		ColumnPadWidths(21) = 9 - Format(ConnectionLengthTable(CurrentIndex, 2), "#0.00").Length
		ColumnPadWidths(22) = 9 - Format(WaterContentTable(CurrentIndex, 2), "##0.00").Length
		ColumnPadWidths(23) = 9 - Format(gTeilFl(CurrentIndex, 3), "#0.00").Length
		ColumnPadWidths(24) = 9 - Format(gSumZetha(CurrentIndex, 3), "##0.0").Length
		ColumnPadWidths(25) = 9 - Format(gVolumen(CurrentIndex, 3), "##0.00").Length
		ColumnPadWidths(26) = 9 - Format(ResistanceTable(CurrentIndex, 3), "##0.00").Length
		ColumnPadWidths(27) = 9 - Format(PartialLengthTable(CurrentIndex, 3), "#0.00").Length
		ColumnPadWidths(28) = 9 - Format(ConnectionLengthTable(CurrentIndex, 3), "#0.00").Length
		ColumnPadWidths(29) = 9 - Format(WaterContentTable(CurrentIndex, 3), "##0.00").Length
		ColumnPadWidths(30) = 6 - Format(gAnschl(CurrentIndex, 1), "#00").Length
		ColumnPadWidths(31) = 6 - Format(gAnschl(CurrentIndex, 2), "#00").Length
		ColumnPadWidths(32) = 6 - Format(gAnschl(CurrentIndex, 3), "#00").Length
	End Sub
	
	''' <summary>
	''' Blanks at most one of layer slots 4 and 5 per call, clearing both name and thickness in the
	''' shared arrays so the change persists. The test compares names in string sort order, not slot
	''' positions. Example: with CeilingLayerCount 4 the first test compares slot 4 with itself and
	''' is false, so slot 5 is cleared only if its name sorts after slot 4's.
	''' </summary>
	Public Sub Anzeigschluss()
		' wenn weniger als 6 Anzeigen ist es der Text der Restlichen Materialien
		If gMatl(CurrentIndex, CeilingLayerCount) < gMatl(CurrentIndex, 4) Then
			gMatl(CurrentIndex, 4) = ""
			LayerThicknesses(CurrentIndex, 4) = 0
		ElseIf gMatl(CurrentIndex, CeilingLayerCount) < gMatl(CurrentIndex, 5) Then 
			gMatl(CurrentIndex, 5) = ""
			LayerThicknesses(CurrentIndex, 5) = 0
		End If
	End Sub
	
End Module
