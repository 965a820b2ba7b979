' Totals the per-index results held in FBHzg1 into these public accumulators: heated area, pipe
' and connection lengths, water content and two valve counts. Ergebnaddieren only adds onto what
' the accumulators and FBHzg1's valve counts already hold, so they need zeroing before a fresh
' total.
Option Strict Off
Option Explicit On
Module mdlAdditionen
	
	'Deklaration globaler Variablen
	Public gZusammstell As String
	
	Public gSumFläch As Double
	Public gSumRohr As Double
	
	Public gSumRohr1 As Double
	Public gWasserinh As Double
	Public gWasserinh1 As Double
	
	Public gSumRohrMäan As Double
	Public gWassInhMäam As Double
	
	Public gSumAnbdLtg As Double
	
	Public gSumAnbdLtg1 As Double
	
	Public gSumAnbLMäan As Double
	''' <summary>  Gesamte Heizfläche einer FB Wandheizung in qm </summary>
	Public TotalHeatingArea As Single
	
	Public LoopCounts(85) As Integer
	Public CurrentLoopCount As Integer
	
	Public Sub Ergebnaddieren()
		Dim i As Integer
		Dim ii As Integer
		Dim iMax As Integer
		
		' A negative CurrentIndex is clamped to 0, so index 0 is always summed.
		iMax = FBHzg1.mdlFBHzBerechnung.CurrentIndex
		If iMax < 0 Then
			iMax = 0
		End If
		
		For i = 0 To iMax
			gSumFläch = gSumFläch + FBHzg1.mdlFBHzBerechnung.gRFläch(i)
			TotalHeatingArea = TotalHeatingArea + FBHzg1.mdlFBHzBerechnung.TotalHeatingArea(i)
			CurrentLoopCount = LoopCounts(i)
			' When the second sub-area column exceeds 0.1, loops 1 to LoopCounts(i) are summed;
			' otherwise only column 0 counts.
			If FBHzg1.mdlFBHzBerechnung.gTeilFl(i, 1) > 0.1 Then
				For ii = 1 To CurrentLoopCount
					gSumRohr1 = gSumRohr1 + FBHzg1.PipeHydraulics.PartialLengthTable(i, ii)
					gWasserinh1 = gWasserinh1 + FBHzg1.PipeHydraulics.WaterContentTable(i, ii)
					gSumAnbdLtg1 = gSumAnbdLtg1 + FBHzg1.PipeHydraulics.ConnectionLengthTable(i, ii)
					FBHzg1.PipeHydraulics.Valve15Count = FBHzg1.PipeHydraulics.Valve15Count + FBHzg1.PipeHydraulics.ValveConnectionTable(i, ii, 0)
					FBHzg1.PipeHydraulics.Valve10Count = FBHzg1.PipeHydraulics.Valve10Count + FBHzg1.PipeHydraulics.ValveConnectionTable(i, ii, 1)
				Next ii
			Else
				gSumRohr = gSumRohr + FBHzg1.PipeHydraulics.PartialLengthTable(i, 0)
				gSumAnbdLtg = gSumAnbdLtg + FBHzg1.PipeHydraulics.ConnectionLengthTable(i, 0)
				gWasserinh = gWasserinh + FBHzg1.PipeHydraulics.WaterContentTable(i, 0)
			End If
			
			' Meander values are added on top of whichever branch ran above.
			If FBHzg1.mdlFBHzBerechnung.gMäanA(i) > 0.1 Then
				gSumRohrMäan = gSumRohrMäan + FBHzg1.PipeHydraulics.gRLgMäan(i)
				gWassInhMäam = gWassInhMäam + FBHzg1.PipeHydraulics.gRInhMäan(i)
				gSumAnbLMäan = gSumAnbLMäan + FBHzg1.PipeHydraulics.gRlgAnbMäan(i)
			End If
			
			' Column 0 valve counts are added for every index, in both branches.
			FBHzg1.PipeHydraulics.Valve15Count = FBHzg1.PipeHydraulics.Valve15Count + FBHzg1.PipeHydraulics.ValveConnectionTable(i, 0, 0)
			FBHzg1.PipeHydraulics.Valve10Count = FBHzg1.PipeHydraulics.Valve10Count + FBHzg1.PipeHydraulics.ValveConnectionTable(i, 0, 1)
		Next i
		
		' gSumRohr becomes the overall length, connection lines included; for example
		' 10+5+2+1+0.5+0.5 gives 19.
		gSumRohr = gSumRohr + gSumRohr1 + gSumRohrMäan + gSumAnbdLtg + gSumAnbdLtg1 + gSumAnbLMäan
		gWasserinh = gWasserinh + gWasserinh1 + gWassInhMäam
		' Meander valve counts are added once, after all indices.
		FBHzg1.PipeHydraulics.Valve15Count = FBHzg1.PipeHydraulics.Valve15Count + FBHzg1.PipeHydraulics.Valve15MeanderCount
		FBHzg1.PipeHydraulics.Valve10Count = FBHzg1.PipeHydraulics.Valve10Count + FBHzg1.PipeHydraulics.Valve10MeanderCount
	End Sub
End Module
