''' <summary>
''' Produces the floor-heating calculation report for the room selected by CurrentIndex in two
''' forms. One is a fixed-layout text file written with Print and TAB column stops; the other is a
''' display string stored per room in gErgeb. Both read shared arrays indexed by room, and by
''' CircuitIndex for the spiral-circuit values. SeiteDruck assigns the separators and pipe-type
''' names that TextZeig also uses, so it has to run first. Vergleich then checks the current
''' circuit's pressure loss and either offers to split the area or makes the finish button visible.
''' </summary>
Module Drucken
    ''' <summary>
    ''' Holds the most recent text assembled by TextZeig; the same text is copied into gErgeb for
    ''' the current room, so this field only keeps the latest one.
    ''' </summary>
    Private mErgeb As String
    ''' <summary>
    ''' Writes the report for room CurrentIndex to the file FussbodHz in the working directory;
    ''' OpenMode.Output recreates the file on each call, so only the last printed room remains.
    ''' Besides writing, it initialises the shared labels, separators and pipe-type names that
    ''' TextZeig reads.
    ''' </summary>
    Public Sub SeiteDruck()

        NewLine = vbCrLf
        CarriageReturn = Chr(13)
        DateiNr = FreeFile()
        Dim Datei As String = "FussbodHz"

        ' Only indexes 1 to 3 are filled; PipeTypeIndex selects one of them in the pipe section
        ' below and in TextZeig.
        PipeTypeNames(1) = "Pe-X-Rohr"
        PipeTypeNames(2) = "Cu-Rohr"
        PipeTypeNames(3) = "BP/PP-Rohr"

        ReportSubtitle = "zenmerix-p die kleinen Hilfen"
        ReportTitle = "Berechnung der Fussbodenheizung"

        SeparatorLong = "--------------------------------------------------------------------------"
        SeparatorShort = "--------------------------------------------------------------------"

        ' These tab stops are the raw lengths of the address fields, not offsets from column 16:
        ' e.g. a 12-character Persodat(5) and a 3-character Persodat(6) put Persodat(8) at TAB(15)
        ' and Persodat(7) at TAB(15 plus the length of Persodat(8)).
        CustomerFieldWidth = Len(Persodat(3))
        StreetFieldWidth = Len(Persodat(5))
        HouseNumberFieldWidth = Len(Persodat(6))
        PostcodeFieldWidth = Len(Persodat(8))
        SiteStreetFieldWidth = Len(Persodat(10))
        SiteHouseNumberFieldWidth = Len(Persodat(11))
        SitePostcodeFieldWidth = Len(Persodat(13))

        DateiNr = FreeFile()

        ' The file name has no directory, so it resolves against the current working directory.
        FileOpen(DateiNr, Datei, OpenMode.Output)

        ' The first output line is the bare room index, ahead of the heading.
        Print(DateiNr, CurrentIndex)
        ' Print adds no line break of its own; lines that must end are closed with Chr(13), and
        ' later lines begin with TAB(1), which moves to the next line when the print position is
        ' already past column 1.
        Print(DateiNr, TAB(0), TAB(0), ReportSubtitle & CarriageReturn)
        Print(DateiNr, SeparatorLong & CarriageReturn)
        Print(DateiNr, TAB(1), "Projekt Nr.: ", TAB(16), Persodat(0), TAB(25), "bearbeitet von: ", TAB(41), Persodat(1), TAB(58), "Datum:", TAB(65), Persodat(2) & CarriageReturn)
        ' No Chr(13) here, so the TAB(1) of the following Print is what starts the next line.
        Print(DateiNr, TAB(1), "für: ", TAB(16), Persodat(3), TAB(CustomerFieldWidth), Persodat(4))
        Print(DateiNr, TAB(1), "in: ", TAB(16), Persodat(5), TAB(StreetFieldWidth), Persodat(6), TAB(StreetFieldWidth + HouseNumberFieldWidth), Persodat(8), TAB(StreetFieldWidth + HouseNumberFieldWidth + PostcodeFieldWidth), _
                                                                                                          Persodat(7))
        Print(DateiNr, TAB(1), "Telefon: ", TAB(16), Persodat(9) & CarriageReturn)
        Print(DateiNr, TAB(1), "B.V.: ", TAB(16), Persodat(10), TAB(SiteStreetFieldWidth), Persodat(11), TAB(SiteStreetFieldWidth + SiteHouseNumberFieldWidth), Persodat(13), _
                                          TAB(SitePostcodeFieldWidth + SiteHouseNumberFieldWidth + SiteStreetFieldWidth), Persodat(12))
        Print(DateiNr, TAB(1), "Telefon: ", TAB(16), Persodat(14))
        Print(DateiNr, TAB(1), SeparatorLong & CarriageReturn)

        Print(DateiNr, ReportTitle & CarriageReturn)
        Print(DateiNr, TAB(1), SeparatorShort)
        Print(DateiNr, TAB(1), "Raum:" & CarriageReturn)
        Print(DateiNr, TAB(1), "Nr: ", RoomNumbers(CurrentIndex), TAB(15), "Verwendung: ", gRVerw(CurrentIndex), TAB(40), "Fläche: ", gRFläch(CurrentIndex), " m²" & CarriageReturn)
        Print(DateiNr, TAB(1), SeparatorShort & CarriageReturn)
        Print(DateiNr, TAB(1), "Fussbodenaufbau" & CarriageReturn)

        ' The left column lists ceiling layers 1 to 4 of gMatl and LayerThicknesses, the right
        ' column floor layers 0, 6, 7 and 5, so the rows pair indexes 1/0, 2/6, 3/7 and 4/5.
        Print(DateiNr, TAB(8), "a) Decke", TAB(32), "b) Fussboden" & CarriageReturn)

        Print(DateiNr, TAB(10), "Material", TAB(20), "Dicke/Stärke", TAB(39), "Dicke/Stärke" & CarriageReturn)

        Print(DateiNr, TAB(5), gMatl(CurrentIndex, 1), TAB(23), Format(LayerThicknesses(CurrentIndex, 1), ""), TAB(32), gMatl(CurrentIndex, 0), TAB(59), Format(LayerThicknesses(CurrentIndex, 0), "") & CarriageReturn)
        Print(DateiNr, TAB(5), gMatl(CurrentIndex, 2), TAB(23), Format(LayerThicknesses(CurrentIndex, 2), ""), TAB(32), gMatl(CurrentIndex, 6), TAB(59), Format(LayerThicknesses(CurrentIndex, 6), "") & CarriageReturn)
        Print(DateiNr, TAB(5), gMatl(CurrentIndex, 3), TAB(23), Format(LayerThicknesses(CurrentIndex, 3), ""), TAB(32), gMatl(CurrentIndex, 7), TAB(59), Format(LayerThicknesses(CurrentIndex, 7), "") & CarriageReturn)
        Print(DateiNr, TAB(5), gMatl(CurrentIndex, 4), TAB(23), Format(LayerThicknesses(CurrentIndex, 4), ""), TAB(32), gMatl(CurrentIndex, 5), TAB(59), Format(LayerThicknesses(CurrentIndex, 5), "") & CarriageReturn)

        Print(DateiNr, TAB(1), SeparatorShort)
        Print(DateiNr, TAB(1), "Temperaturen: ")
        Print(DateiNr, TAB(1), "Aussen                           " & "°C : ", gdAussen & CarriageReturn)
        Print(DateiNr, TAB(1), "Innen                            " & "°C : ", IndoorTemperatures(CurrentIndex) & CarriageReturn)
        Print(DateiNr, TAB(1), "Fussboden                        " & "°C : ", gdFbTemp(CurrentIndex) & CarriageReturn)
        Print(DateiNr, TAB(1), "Vorlauf                          " & "°C : ", gdVorl & CarriageReturn)
        Print(DateiNr, TAB(1), "Rücklauf                         " & "°C : ", gdRueckl & CarriageReturn)
        ' The spread is printed as the literal 8.0, not taken from the flow and return
        ' temperatures above.
        Print(DateiNr, TAB(1), "Spreizung                        " & "°C : ", 8.0 & CarriageReturn)
        ' "#00" rounds to whole degrees with at least two digits: 35.6 gives "36" and 7 gives
        ' "07".
        Print(DateiNr, TAB(1), "Mittlere                         " & "°C : ", Format(MeanWaterTemperature, "#00") & CarriageReturn)
        Print(DateiNr, TAB(1), "Wand                             " & "°C : ", Format(gdWand(CurrentIndex), "#00") & CarriageReturn)

        Print(DateiNr, TAB(1), SeparatorShort)
        Print(DateiNr, TAB(1), "Wärmeleistung: ")
        Print(DateiNr, TAB(1), "Wärmebedarf                       " & "W : ", gQraum(CurrentIndex) & CarriageReturn)
        ' "##00" prints whole watts with at least two digits, e.g. 1234.4 gives "1234" and 5 gives
        ' "05".
        Print(DateiNr, TAB(1), "Wärmeleistung Fussboden Gesamt    " & "W : ", Format(TotalHeatOutput(CurrentIndex), "##00") & CarriageReturn)
        Print(DateiNr, TAB(1), "Wärmeleistung Fussboden (Mäander) " & "W : ", Format(gQMäan(CurrentIndex), "##00") & CarriageReturn)
        Print(DateiNr, TAB(1), "Wärmeleistung Decke (Unten)       " & "W : ", Format(CeilingHeatOutput(CurrentIndex), "##00") & CarriageReturn)
        Print(DateiNr, TAB(1), "Wärmeleistung Über/Unterdeckung   " & "W : ", Format(gQunt(CurrentIndex), "##00") & CarriageReturn)
        Print(DateiNr, TAB(1), SeparatorShort)

        Print(DateiNr, TAB(1), "Rohrleitungen: ")
        Print(DateiNr, TAB(1), "Verlegeart                        " & "Spiral           Mäander")
        ' PipeTypeIndex must be 1 to 3 to hit a name assigned above.
        Print(DateiNr, TAB(1), "Rohrmaterial / Durchmesser", TAB(36), PipeTypeNames(PipeTypeIndex) & " / " & PipeOuterDiameter & " mm" & CarriageReturn)

        ' Closing flushes the output; the file number from FreeFile is released for reuse.
        FileClose(DateiNr)

    End Sub

    ''' <summary>
    ''' Builds the on-screen version of the same report as one string from three parts: room and
    ''' layers, temperatures and outputs, and pipe data. It uses SeparatorShort and PipeTypeNames,
    ''' which in this module only SeiteDruck assigns, so SeiteDruck must have run for these to be
    ''' filled.
    ''' </summary>
    Public Sub TextZeig()

        NewLine = vbCrLf
        Dim TxtRaum As String
        TxtRaum = "Raum:" & NewLine & "Nr: " & RoomNumbers(CurrentIndex) & "         Verwendung: " & gRVerw(CurrentIndex) & "     Fläche: " & CStr(gRFläch(CurrentIndex)) & " m² " & _
                                        NewLine & SeparatorShort & NewLine & "Fussboden Aufbau" & NewLine & " a)Decke" & _
                                                                 "                           b) Fussboden" & NewLine & _
                                                                 "    Material        Stärke/Dicke" & _
                                                "       Material        Stärke/Dicke" & NewLine
        Dim TxtBode As String
        ' Columns are aligned with Space counts taken from MaterialPadWidths per layer and from
        ' ColumnPadWidths(29) to (31) between the two columns; Space throws on a negative count.
        ' Unlike the file, layers 4 and 5 each get a row of their own in the left column, and the
        ' right column stops after layer 7.
        TxtBode = "    " & gMatl(CurrentIndex, 1) & Space(MaterialPadWidths(CurrentIndex, 1)) & _
                               Format(LayerThicknesses(CurrentIndex, 1), "##0.0") & Space(ColumnPadWidths(29)) & _
                               gMatl(CurrentIndex, 0) & Space(MaterialPadWidths(CurrentIndex, 0)) & Format(LayerThicknesses(CurrentIndex, 0), "##0.0") & NewLine & _
                "    " & gMatl(CurrentIndex, 2) & Space(MaterialPadWidths(CurrentIndex, 2)) & _
                               Format(LayerThicknesses(CurrentIndex, 2), "##0.0") & Space(ColumnPadWidths(30)) & _
                               gMatl(CurrentIndex, 6) & Space(MaterialPadWidths(CurrentIndex, 6)) & Format(LayerThicknesses(CurrentIndex, 6), "##0.0") & NewLine & _
                "    " & gMatl(CurrentIndex, 3) & Space(MaterialPadWidths(CurrentIndex, 3)) & _
                               Format(LayerThicknesses(CurrentIndex, 3), "##0.0") & Space(ColumnPadWidths(31)) & _
                               gMatl(CurrentIndex, 7) & Space(MaterialPadWidths(CurrentIndex, 7)) & Format(LayerThicknesses(CurrentIndex, 7), "##0.0") & NewLine & _
                "    " & gMatl(CurrentIndex, 4) & Space(MaterialPadWidths(CurrentIndex, 4)) & _
                               Format(LayerThicknesses(CurrentIndex, 4), "##0.0") & NewLine & _
                "    " & gMatl(CurrentIndex, 5) & Space(MaterialPadWidths(CurrentIndex, 5)) & _
                               Format(LayerThicknesses(CurrentIndex, 5), "##0.0") & NewLine
        Dim TxtTempZ As String
        ' In the pipe rows, the first value column is the spiral circuit, read from tables indexed
        ' by room and CircuitIndex, and the second is the meander, read from arrays indexed by
        ' room only; ColumnPadWidths(0) to (7) set the gap for each row. "0.00" gives e.g. 1.234
        ' as "1.23", "##0.00" gives 0.5 as "0.50".
        TxtTempZ = SeparatorShort & NewLine & "Temperaturen: " & NewLine & _
                   "Aussen                         : " & gdAussen & " °C " & NewLine & _
                   "Innen                           : " & IndoorTemperatures(CurrentIndex) & " °C " & NewLine & _
                   "Fussboden                       : " & gdFbTemp(CurrentIndex) & " °C " & NewLine & _
                   "Vorlauf                         : " & gdVorl & " °C " & NewLine & _
                   "Rücklauf                        : " & gdRueckl & " °C " & NewLine & _
                   "Spreizung                       : " & 8.0 & " °C " & NewLine & _
                   "Mittlere                        : " & Format(MeanWaterTemperature, "#00") & " °C " & NewLine & _
                   "Wand                            : " & Format(gdWand(CurrentIndex), "#00") & " °C " & NewLine & _
                   SeparatorShort & NewLine & "Wärmeleistungen:" & NewLine & "Wärmebedarf:                      " & gQraum(CurrentIndex) & " W " & NewLine & _
                   "Wärmeleistung Fussboden Gesamt    " & _
                               Format(TotalHeatOutput(CurrentIndex), "##00") & " W " & NewLine & _
                   "Wärmeleistung Fussboden (Mäander) " & _
                               Format(gQMäan(CurrentIndex), "##00") & " W " & NewLine & _
                   "Wärmeleistung Decke (Unten)       " & _
                               Format(CeilingHeatOutput(CurrentIndex), "##00") & " W " & NewLine & _
                   "Wärmebedarf Über/Unterdeckung     " & _
                               Format(gQunt(CurrentIndex), "##00") & " W " & NewLine & _
                   SeparatorShort & NewLine & _
                   "RohrLeitung:" & NewLine & "Verlegeart                        " & _
                   "Spiral           Mäander" & NewLine & "Rohrmaterial / Durchmesser        " & _
                   PipeTypeNames(PipeTypeIndex) & " / " & PipeOuterDiameter & NewLine & "Rohrabstand                   mm  " & _
                   Format(FloorPipeSpacings(CurrentIndex), "##00") & _
                             Space(ColumnPadWidths(0)) & Format(gRaMäan(CurrentIndex), "#00") & NewLine & _
                   "Rohr-Reibungswiderstant     mb/m  " & _
                                   Format(ResistancePerMetreByIndex(CurrentIndex), "0.00") & Space(ColumnPadWidths(1)) & _
                                   Format(gPMäan(CurrentIndex), "0.00") & NewLine & _
                   "Rohr-Einzelwiderstände    (zeta)  " & _
                                   Format(gSumZetha(CurrentIndex, CircuitIndex), "##0.0") & Space(ColumnPadWidths(2)) & _
                                   Format(gMäanSumZetha(CurrentIndex), "##0.0") & NewLine & _
                   "Wasser-Durchfluss            l/h  " & _
                                   Format(gVolumen(CurrentIndex, CircuitIndex), "##0.00") & Space(ColumnPadWidths(3)) & _
                                   Format(gVolMäan(CurrentIndex), "##0.00") & NewLine & _
                   "RohrReibung Fussboden         mb  " & _
                                   Format(ResistanceTable(CurrentIndex, CircuitIndex), "##0.00") & Space(ColumnPadWidths(4)) & _
                                   Format(gMäanRr(CurrentIndex), "##0.00") & NewLine & _
                   "RohrLänge Fussboden            m  " & _
                       Format(PartialLengthTable(CurrentIndex, CircuitIndex), "#0.00") & Space(ColumnPadWidths(5)) & Format(gRLgMäan(CurrentIndex), "#0.00") & NewLine & _
                   "Länge der Anbindeleitung       m  " & _
                                   Format(ConnectionLengthTable(CurrentIndex, CircuitIndex), "#0.00") & Space(ColumnPadWidths(6)) & _
                                   Format(gRlgAnbMäan(CurrentIndex), "#0.00") & NewLine & _
                   "Wasserinhalt der Rohrleitung   l  " & _
                                   Format(WaterContentTable(CurrentIndex, CircuitIndex), "##0.00") & Space(ColumnPadWidths(7)) & _
                                   Format(gRInhMäan(CurrentIndex), "##0.00") & NewLine
        ' Storing the text per room keeps each room's result after CurrentIndex moves on; the
        ' three parts are joined in the order they were built.
        mErgeb = TxtRaum & TxtBode & TxtTempZ
        gErgeb(CurrentIndex) = mErgeb

    End Sub

    ''' <summary>
    ''' Decides the next step from the pressure loss of the current room and circuit, so
    ''' CurrentIndex and CircuitIndex must already point at computed values.
    ''' </summary>
    Public Sub Vergleich()

        ' The limit is 100 in the mb unit the message shows; exactly 100 takes the other branch.
        ' E.g. 123.44 is reported as "123.4 mb".
        If ResistanceTable(CurrentIndex, CircuitIndex) > 100 Then
            ' The message relies on NewLine, which SeiteDruck and TextZeig set to vbCrLf.
            frmTeilFlDialog.TextBox1.Text = "Der Druckverlust der Fussbodenfläche beträgt: " & _
                                            Format(ResistanceTable(CurrentIndex, CircuitIndex), "##0.0") & " mb." & NewLine & _
                                            "Soll die Fläche aufgeteilt werden?"
            ' ShowDialog is modal, so the count below rises only after the dialog closes, whatever
            ' the user answered.
            frmTeilFlDialog.ShowDialog()
            SplitDialogCount += 1
        Else : frmFussbodHzDialog.btnFertig.Visible = True
        End If

    End Sub

End Module
