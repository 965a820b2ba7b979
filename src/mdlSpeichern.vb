' Saves and restores the calculation state for all rooms as a sequential text file, using the
' Visual Basic Write and Input statements. Schreiben writes some header values and then one record
' per room. Each record holds the room fields, a loop over layer rows and a loop over circuits.
' Lesen reads the fields back in exactly the same order, so any field added to, moved in or
' removed from one routine must change identically in the other. Both routines borrow the shared
' CurrentIndex, CircuitIndex and LayerRow as loop variables and set them back before closing the
' file.
Option Strict Off
Option Explicit On 
Module mdlSpeichern
	
	''' <summary>
	''' Both routines append "ada" to this before opening the file, so a caller must set it to the
	''' name without that ending before each call.
	''' </summary>
	Public FileName As String
	
	Public Sub Schreiben()
		Dim SavedLayerRow As Integer
		Dim SavedCurrentIndex As Integer
		Dim SavedCircuitIndex As Integer
		
		' A negative room count is raised to 0 so that room 0 is still written. Lesen then reads 0
		' as the bound and finds exactly one record.
		If CurrentIndex < 0 Then
			CurrentIndex = 0
		End If
		
		' Capture the counts first because the loops below reuse CurrentIndex, LayerRow and
		' CircuitIndex as loop variables; they are set back at the end.
		SavedCurrentIndex = CurrentIndex
		SavedCircuitIndex = CircuitIndex
		SavedLayerRow = LayerRow
		
		FileName = FileName & "ada"
		
		' FreeFile returns a file number that is not in use at that moment.
		DateiNr = FreeFile
		
		' OpenMode.Output replaces any existing content of the file.
		FileOpen(DateiNr, FileName, OpenMode.Output)
		
		' The last room index comes first because Lesen needs it as its outer loop bound before it
		' reads any room.
		Write(DateiNr, CurrentIndex)
		
		Write(DateiNr, LoopIndex)
		
		Write(DateiNr, RoomIndex)
		
		Write(DateiNr, CeilingTakenOver)
		Write(DateiNr, RoomStepCount)
		
		Write(DateiNr, gdAussen)
		Write(DateiNr, gdVorl)
		Write(DateiNr, gdRueckl)
		Write(DateiNr, MeanWaterTemperature)
		Write(DateiNr, PipeOuterDiameter)
		
		Write(DateiNr, PipeWallThickness)
		Write(DateiNr, PipeTypeIndex)
		' This writes the name in the slot chosen by PipeTypeIndex, so Lesen must read the index
		' first to fill the same slot.
		Write(DateiNr, PipeTypeNames(PipeTypeIndex))
		
		' Writes rooms 0 through the saved count, so a count of 2 gives three records.
		For CurrentIndex = 0 To SavedCurrentIndex
			
			' The counts the loops below write for every room, not the loop variables.
			Write(DateiNr, SavedCircuitIndex)
			
			Write(DateiNr, SavedLayerRow)
			
			Write(DateiNr, CeilingLayerCount)
			
			Write(DateiNr, LayerIndex)
			Write(DateiNr, RoomNumbers(CurrentIndex))
			
			Write(DateiNr, gRVerw(CurrentIndex))
			Write(DateiNr, gRFläch(CurrentIndex))
			
			Write(DateiNr, gDwert(CurrentIndex))
			
			Write(DateiNr, gQraum(CurrentIndex))
			
			Write(DateiNr, TotalHeatOutput(CurrentIndex))
			
			Write(DateiNr, gQMäan(CurrentIndex))
			
			Write(DateiNr, CeilingHeatOutput(CurrentIndex))
			
			Write(DateiNr, gQunt(CurrentIndex))
			
			Write(DateiNr, gdWand(CurrentIndex))

            Write(DateiNr, IndoorTemperatures(CurrentIndex))
			
			Write(DateiNr, gdFbTemp(CurrentIndex))
			
            Write(DateiNr, FloorPipeSpacings(CurrentIndex))
			
			' Column 0 of the two-dimensional tables is stored with the room fields, and columns 1
			' upward follow in the circuit loop.
			Write(DateiNr, gSumZetha(CurrentIndex, 0))

            Write(DateiNr, gVolumen(CurrentIndex, 0))
			
			Write(DateiNr, ResistanceTable(CurrentIndex, 0))
			
			Write(DateiNr, PartialLengthTable(CurrentIndex, 0))
			
			Write(DateiNr, ConnectionLengthTable(CurrentIndex, 0))

            Write(DateiNr, WaterContentTable(CurrentIndex, 0))
            Write(DateiNr, gRaMäan(CurrentIndex))

            Write(DateiNr, ResistancePerMetreByIndex(CurrentIndex))

            Write(DateiNr, gPMäan(CurrentIndex))
			
			Write(DateiNr, gMäanSumZetha(CurrentIndex))
			
			Write(DateiNr, gVolMäan(CurrentIndex))
			
			Write(DateiNr, gMäanRr(CurrentIndex))
			
			Write(DateiNr, gRLgMäan(CurrentIndex))
			
			Write(DateiNr, gRlgAnbMäan(CurrentIndex))
			
			Write(DateiNr, gRInhMäan(CurrentIndex))
			
			' Both bounds are inclusive, so SavedLayerRow 3 writes four material and thickness
			' pairs per room.
			For LayerRow = 0 To SavedLayerRow
				
				Write(DateiNr, gMatl(CurrentIndex, LayerRow))
				
				Write(DateiNr, LayerThicknesses(CurrentIndex, LayerRow))
				
			Next LayerRow
			
			' Starts at 1 because column 0 was written above. With SavedCircuitIndex 0, this loop
			' writes nothing.
			For CircuitIndex = 1 To SavedCircuitIndex
				
				Write(DateiNr, gTeilFl(CurrentIndex, CircuitIndex))
				
				Write(DateiNr, gSumZetha(CurrentIndex, CircuitIndex))
				
				Write(DateiNr, gVolumen(CurrentIndex, CircuitIndex))
				
				Write(DateiNr, ResistanceTable(CurrentIndex, CircuitIndex))
				
				Write(DateiNr, PartialLengthTable(CurrentIndex, CircuitIndex))
				
				Write(DateiNr, ConnectionLengthTable(CurrentIndex, CircuitIndex))
				
				Write(DateiNr, WaterContentTable(CurrentIndex, CircuitIndex))
				
			Next CircuitIndex
			
		Next CurrentIndex
		' The loops leave these variables one past their bounds, so the saved counts are put back.
		CurrentIndex = SavedCurrentIndex : CircuitIndex = SavedCircuitIndex : LayerRow = SavedLayerRow
		
		FileClose(DateiNr)

	End Sub
	
	''' <summary>
	''' The reverse of Schreiben: reads its data file in the same order, with the counts written for
	''' room 0 as the loop bounds. A missing data file leaves the data as they are.
	''' </summary>
	Public Sub Lesen()
		Dim SavedLayerRow As Integer
		Dim SavedCurrentIndex As Integer
		Dim SavedCircuitIndex As Integer
		' The same suffix as in Schreiben, so FileName must again hold the name without that
		' ending.
		FileName = FileName & "ada"
		If Not IO.File.Exists(FileName) Then
			Exit Sub
		End If
		DateiNr = FreeFile
		FileOpen(DateiNr, FileName, OpenMode.Input)
		Input(DateiNr, CurrentIndex)
		' Kept because the loop below reuses CurrentIndex as its counter.
		SavedCurrentIndex = CurrentIndex
		Input(DateiNr, LoopIndex)
		Input(DateiNr, RoomIndex)
		Input(DateiNr, CeilingTakenOver)
		Input(DateiNr, RoomStepCount)
		Input(DateiNr, gdAussen)
		Input(DateiNr, gdVorl)
		Input(DateiNr, gdRueckl)
		Input(DateiNr, MeanWaterTemperature)
		Input(DateiNr, PipeOuterDiameter)
		Input(DateiNr, PipeWallThickness)
		Input(DateiNr, PipeTypeIndex)
		' This uses the PipeTypeIndex read just before to pick the array slot.
		Input(DateiNr, PipeTypeNames(PipeTypeIndex))
		For CurrentIndex = 0 To SavedCurrentIndex
			Input(DateiNr, CircuitIndex)
			Input(DateiNr, LayerRow)
			' Only the counts read for room 0 become the loop bounds. Later rooms overwrite
			' CircuitIndex and LayerRow but not the bounds, and Schreiben writes the same counts
			' for every room anyway.
			If CurrentIndex = 0 Then
				SavedCircuitIndex = CircuitIndex
				SavedLayerRow = LayerRow
			End If
			' These are single values read once per room, so the values from the last room are the
			' ones kept.
			Input(DateiNr, CeilingLayerCount)
			Input(DateiNr, LayerIndex)
			Input(DateiNr, RoomNumbers(CurrentIndex))
			Input(DateiNr, gRVerw(CurrentIndex))
			Input(DateiNr, gRFläch(CurrentIndex))
			Input(DateiNr, gDwert(CurrentIndex))
			Input(DateiNr, gQraum(CurrentIndex))
			Input(DateiNr, TotalHeatOutput(CurrentIndex))
			Input(DateiNr, gQMäan(CurrentIndex))
			Input(DateiNr, CeilingHeatOutput(CurrentIndex))
			Input(DateiNr, gQunt(CurrentIndex))
			Input(DateiNr, gdWand(CurrentIndex))
			Input(DateiNr, IndoorTemperatures(CurrentIndex))
			Input(DateiNr, gdFbTemp(CurrentIndex))
			Input(DateiNr, FloorPipeSpacings(CurrentIndex))
			Input(DateiNr, gSumZetha(CurrentIndex, 0))
			Input(DateiNr, gVolumen(CurrentIndex, 0))
			Input(DateiNr, ResistanceTable(CurrentIndex, 0))
			Input(DateiNr, PartialLengthTable(CurrentIndex, 0))
			Input(DateiNr, ConnectionLengthTable(CurrentIndex, 0))
			Input(DateiNr, WaterContentTable(CurrentIndex, 0))
			Input(DateiNr, gRaMäan(CurrentIndex))
			Input(DateiNr, ResistancePerMetreByIndex(CurrentIndex))
			Input(DateiNr, gPMäan(CurrentIndex))
			Input(DateiNr, gMäanSumZetha(CurrentIndex))
			Input(DateiNr, gVolMäan(CurrentIndex))
			Input(DateiNr, gMäanRr(CurrentIndex))
			Input(DateiNr, gRLgMäan(CurrentIndex))
			Input(DateiNr, gRlgAnbMäan(CurrentIndex))
			Input(DateiNr, gRInhMäan(CurrentIndex))
			For LayerRow = 0 To SavedLayerRow
				Input(DateiNr, gMatl(CurrentIndex, LayerRow))
				Input(DateiNr, LayerThicknesses(CurrentIndex, LayerRow))
			Next LayerRow
			' Starts at 1 to match Schreiben, where column 0 is read with the room fields.
			For CircuitIndex = 1 To SavedCircuitIndex
				Input(DateiNr, gTeilFl(CurrentIndex, CircuitIndex))
				Input(DateiNr, gSumZetha(CurrentIndex, CircuitIndex))
				Input(DateiNr, gVolumen(CurrentIndex, CircuitIndex))
				Input(DateiNr, ResistanceTable(CurrentIndex, CircuitIndex))
				Input(DateiNr, PartialLengthTable(CurrentIndex, CircuitIndex))
				Input(DateiNr, ConnectionLengthTable(CurrentIndex, CircuitIndex))
				Input(DateiNr, WaterContentTable(CurrentIndex, CircuitIndex))
			Next CircuitIndex
		Next CurrentIndex
		' The counts read from the file become the current ones again.
		CurrentIndex = SavedCurrentIndex : CircuitIndex = SavedCircuitIndex : LayerRow = SavedLayerRow
		FileClose(DateiNr)
	End Sub
	
End Module
