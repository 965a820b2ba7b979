''' <summary>
''' Computes hydraulic values for heating circuits: volume flow, flow velocity, Reynolds number,
''' friction factor, pressure losses from friction and fittings, pipe lengths, water content and
''' fitting counts. Each method works on module-level state and selects a row with CurrentIndex and
''' a column with CircuitIndex. Results pass between methods through shared fields, not return
''' values, so call order matters. WichtWasser must run before RohrWiderstandswert, which needs
''' density and viscosity, and Volum must also run first to supply the flow. RohrLg must run before
''' RohrWiderstand to supply the length. mDi is written by both RohrWiderstandswert (metres) and
''' RohrLg (millimetres), and RohrWiderstand uses whichever value was written last.
''' </summary>
Module PipeHydraulics
    ''' <summary>
    ''' Two-dimensional tables allow rows 0 to 85 (CurrentIndex) and columns 0 to 5 (CircuitIndex).
    ''' Volum reads column 0 of gVolumen as the value for the whole row.
    ''' </summary>
    Public gVolumen(85, 5) As Double
    Public gVolum As Double
    Public ZetaSum As Double
    Public gVolMäan(85) As Double
    Public gSumZetha(85, 5) As Double
    Public gMäanSumZetha(85) As Double
    Public gRZetha(85) As Double
    Public ConnectionLengthTable(85, 5) As Double
    Public gRlgAnbMäan(85) As Double
    Public PartialLengthTable(85, 5) As Double
    Public gRLgMäan(85) As Double
    Public CircuitPipeLengths(85) As Double
    Public PartialPressure(85) As Double
    Public gPMäan(85) As Double
    Public gMäanRr(85) As Double
    Public FittingPartialTable(85, 5) As Double
    Public gRInhMäan(85) As Double
    Public WaterContentTable(85, 5) As Double
    Public gMäanZV(85) As Double
    Public ResistanceTable(85, 5) As Double
    Public ValveZetaTable(85, 5) As Double
    Public ResistancePerMetreByIndex(85) As Double
    Public PartialFlowTable(85, 5) As Double
    Public Valve15MeanderCount As Integer
    Public Valve10MeanderCount As Integer
    Public Valve15Count As Integer = 0
    Public Valve10Count As Integer = 0
    ''' <summary>
    ''' Armaturadd adds 15 to slot 0 of the third dimension for 15.75 diameters, and 10 to slot 1
    ''' for 12.5 diameters.
    ''' </summary>
    Public ValveConnectionTable(85, 5, 2) As Integer
    Public gAnschl(85, 5) As Integer
    Public gAnschl1(85, 5) As Integer
    Public gAnschlMäan(85) As Integer
    Public gAnschl1Mäan(85) As Integer
    Public DiameterTable(85, 4) As Double
    Private mKr(3) As Double 'Rohrrauhigkeit in mm
    ''' <summary>
    ''' mRo and mVI are set only by WichtWasser and are read as density and kinematic viscosity in
    ''' the friction and loss formulas.
    ''' </summary>
    Private mRo As Double
    Private mdMittel As Double
    Private mVI As Double
    Private mDi As Double
    Private mRzeta As Double
    Public ValveFactor As Double
    Public ReynoldsNumber As Double
    Public FlowVelocity As Double
    Public FrictionFactor As Double
    Public gRlgAnbd As Double
    Public gRlMäan As Double
    Public CircuitPipeLength As Double
    Public WaterContent As Double
    Public TotalPipeResistance As Double
    Public MeanResistance As Double
    Public ResistancePerMetre As Double
    Public BendCount As Integer
    Public DiameterIndex As Integer

    ''' <summary>
    ''' Produces gVolum for the selected row and circuit. For a circuit column it scales the row's
    ''' column-0 volume by that circuit's share of the row area. For example, 200 / 20 × 5 / 1000
    ''' gives 0.05.
    ''' </summary>
    Public Sub Volum()
        gVolum = 0
        If CircuitIndex > 0 Then
            gVolum = gVolumen(CurrentIndex, 0) / gRgFläch(CurrentIndex) * gTeilFl(CurrentIndex, CircuitIndex) / 1000
        Else
            gVolum = gVolumen(CurrentIndex, CircuitIndex) / 1000
        End If
    End Sub

    ''' <summary>
    ''' Fills FlowVelocity, ReynoldsNumber, FrictionFactor and the fitting loss mRzeta. It reads
    ''' gVolum from Volum, the coefficient sum from gSumZetha, and mRo and mVI from WichtWasser.
    ''' </summary>
    Public Sub RohrWiderstandswert()
        Dim dResult As Double
        ReynoldsNumber = 0
        FlowVelocity = 0
        FrictionFactor = 0
        mRzeta = 0

        ' Inner diameter in metres. For example, a 16 mm outer diameter with a 2 mm wall gives
        ' 0.012.
        mDi = (PipeOuterDiameter - 2 * PipeWallThickness) / 1000
        mRzeta = gRZetha(CurrentIndex)
        ' PipeTypeIndex is expected to be 1 to 3. Index 0 keeps the array default of zero, which
        ' gives a smooth pipe.
        mKr(1) = 0.007
        mKr(2) = 0.0015
        mKr(3) = 0.007
        ' The constant equals 4 / (π × 3600), which turns a per-hour volume flow through area
        ' πd²/4 into a per-second velocity. For example, 0.05 with d = 0.012 gives about 0.123.
        FlowVelocity = 0.00035367765 * gVolum / mDi ^ 2
        ' Loss ζ·ρ·v²/2 divided by 100. It is written back to gRZetha so the row keeps the latest
        ' value.
        mRzeta = gSumZetha(CurrentIndex, CircuitIndex) * mRo * FlowVelocity ^ 2 / 200
        gRZetha(CurrentIndex) = mRzeta
        ' With gVolum = 0 the Reynolds number is 0, and the laminar branch then yields positive
        ' infinity from the Double division rather than an error.
        ReynoldsNumber = mDi * FlowVelocity / mVI
        If ReynoldsNumber < 2320 Then
            FrictionFactor = 64 / ReynoldsNumber
        Else
            ' Iterates the Colebrook–White relation from a start value of 0.01. Each pass feeds
            ' the previous friction factor into the square root, and the loop stops once the
            ' relative change falls below 1e-5. Roughness is converted from millimetres to metres.
            dResult = 10 ^ -2
            Dim relD As Double
            Do
                FrictionFactor = (1 / (-2 * Math.Log10(2.51 / ReynoldsNumber / Math.Sqrt(dResult) + mKr(PipeTypeIndex) / 1000 / 3.71 / mDi))) ^ 2
                relD = Math.Abs(dResult / FrictionFactor - 1)
                dResult = FrictionFactor
            Loop Until relD < 10 ^ -5
        End If
    End Sub

    ''' <summary>
    ''' Friction loss per metre is λ/d · ρv²/2 / 100, using the values left by RohrWiderstandswert.
    ''' The total adds the fitting loss mRzeta to per-metre loss × CircuitPipeLength.
    ''' </summary>
    Public Sub RohrWiderstand()
        MeanResistance = 0
        ResistancePerMetre = FrictionFactor / mDi * mRo * FlowVelocity * FlowVelocity / 200
        TotalPipeResistance = ResistancePerMetre * CircuitPipeLength + mRzeta
        ' CircuitPipeLength is cleared, so RohrLg must run again before the next call.
        CircuitPipeLength = 0
    End Sub


    ''' <summary>
    ''' Adds 0.3 per bend to the running coefficient sum and stores it for the current row and
    ''' circuit. The first call with gBogMäan = 10 adds 3.
    ''' </summary>
    Public Sub Zethawerte()
        ' BendCount keeps growing across calls, and its whole running total is added to ZetaSum
        ' again each time.
        BendCount += gBogMäan
        ZetaSum += BendCount * 0.3
        gSumZetha(CurrentIndex, CircuitIndex) = ZetaSum
        ' The 0.01 floor keeps the stored coefficient sum nonzero even when no bends or fittings
        ' were counted.
        If gSumZetha(CurrentIndex, CircuitIndex) = 0 Then
            gSumZetha(CurrentIndex, CircuitIndex) = 0.01
        End If
    End Sub

    ''' <summary>
    ''' Bend count is (gLänge × 1000 / gRaMäan + 1) × 4, rounded to the nearest Integer on
    ''' assignment. For example, 5 × 1000 / 150 = 33.33, plus 1 is 34.33, times 4 is 137.33, which
    ''' gives 137.
    ''' </summary>
    Public Sub BogMäan()
        Dim iBogMäan As Integer
        Dim qq As Single = gLänge
        iBogMäan = (qq * 1000 / gRaMäan(CurrentIndex) + 1) * 4
        gBogMäan = iBogMäan
    End Sub

    ''' <summary>
    ''' Builds CircuitPipeLength from the connection length plus the partial-area length, then
    ''' derives WaterContent from it. Single locals reduce the precision of both lengths.
    ''' </summary>
    Public Sub RohrLg()
        CircuitPipeLength = 0
        WaterContent = 0
        Dim dRlgAnb As Single
        Dim dRlgFb As Single
        dRlgAnb = gRlgAnbd
        dRlgFb = PartialLengthTable(CurrentIndex, CircuitIndex)
        gRlMäan = gRLgMäan(CurrentIndex)
        ' Here mDi is in millimetres, unlike in RohrWiderstandswert.
        mDi = PipeOuterDiameter - 2 * PipeWallThickness
        CircuitPipeLength = dRlgAnb + dRlgFb
        ' When the row's gMäanA exceeds 0.1 and RoomStepCount is below 2, meander length plus
        ' meander connection length replaces the partial-area sum. Both sides of And are always
        ' evaluated.
        If gMäanA(CurrentIndex) > 0.1 And RoomStepCount < 2 Then
            CircuitPipeLength = gRLgMäan(CurrentIndex) + gRlgAnbMäan(CurrentIndex)
        End If
        ' Cross-section × length × 1000. For example, d = 12 and length 100 give about 11.31.
        WaterContent = (mDi / 1000) ^ 2 * Math.PI / 4 * CircuitPipeLength * 1000
    End Sub

    ''' <summary>
    ''' Adds one fitting coefficient to ZetaSum from the row's diameter. Area is d² × 0.7853975
    ''' (about π/4), rounded to two decimals; 0.05 × area / ValveFactor is then squared and rounded
    ''' to two decimals. For example, d = 15.75 gives area 194.83, and with ValveFactor = 5 the
    ''' result is 3.80.
    ''' </summary>
    Public Sub Zeta()
        Dim dAgz As Double
        Dim dAgw As Double
        Dim dTmp4 As Double
        Dim dAgz_eck As Double = DiameterTable(CurrentIndex, DiameterIndex)
        Dim dLV As Double
        Dim iDUBfaktor_mit As Double
        dLV = 0 'platzhalter Längsverlust
        dAgw = dAgz_eck ^ 2
        dTmp4 = 0.7853975
        dAgz = dAgw * dTmp4
        ' Int(x × 100 + 0.5) / 100 rounds half up to two decimals for positive values.
        dAgz = Int(dAgz * 100 + 0.5) / 100
        dLV = (0.05 * dAgz / ValveFactor) ^ 2
        iDUBfaktor_mit = Int((dLV) * 100 + 0.5) / 100
        ZetaSum += iDUBfaktor_mit
        ValveZetaTable(CurrentIndex, CircuitIndex) = ZetaSum
    End Sub

    ''' <summary>
    ''' Fills one circuit's partial length, heat flow and volume. With column 0, it fills the
    ''' gVolumen value that Volum later scales for the other circuits. For example, area 5 with
    ''' spacing 150 gives length 33.33.
    ''' </summary>
    Public Sub TeilFlächen()
        PartialLengthTable(CurrentIndex, CircuitIndex) = gTeilFl(CurrentIndex, CircuitIndex) / FloorPipeSpacings(CurrentIndex) * 1000
        PartialFlowTable(CurrentIndex, CircuitIndex) = FloorCeilingHeatOutput(CurrentIndex) / DiameterTable(CurrentIndex, DiameterIndex) * gTeilFl(CurrentIndex, CircuitIndex)
        ' Heat flow is divided by 9.304 and then by 1000.
        gVolumen(CurrentIndex, CircuitIndex) = PartialFlowTable(CurrentIndex, CircuitIndex) / 9.304 / 1000
    End Sub

    ''' <summary>
    ''' Counts meanders whose diameter exactly equals 15.75 or 12.5. Any other diameter is not
    ''' counted.
    ''' </summary>
    Public Sub ArmaturMäan()
        If DiameterTable(CurrentIndex, DiameterIndex) = 15.75 Then
            Valve15MeanderCount += 1
        ElseIf DiameterTable(CurrentIndex, DiameterIndex) = 12.5 Then
            Valve10MeanderCount += 1
        End If
    End Sub


    ''' <summary>
    ''' Records 15 or 10 for the circuit and adds it again to ValveConnectionTable on every call, so
    ''' repeat calls keep increasing the total. Other diameters leave both tables unchanged.
    ''' </summary>
    Public Sub Armaturadd()
        If DiameterTable(CurrentIndex, DiameterIndex) = 15.75 Then
            gAnschl(CurrentIndex, CircuitIndex) = 15
            ValveConnectionTable(CurrentIndex, CircuitIndex, 0) += 15
        ElseIf DiameterTable(CurrentIndex, DiameterIndex) = 12.5 Then
            gAnschl(CurrentIndex, CircuitIndex) = 10
            ValveConnectionTable(CurrentIndex, CircuitIndex, 1) += 10
        End If
    End Sub

    ''' <summary>
    ''' Picks water density and kinematic viscosity from whole-degree bands between 20 and 95.99. A
    ''' temperature outside these bands, or in a gap such as 20.995, leaves the previous values,
    ''' which are 0 before the first match.
    ''' </summary>
    Public Sub WichtWasser()
        Select Case MeanWaterTemperature
            Case 20 To 20.99
                mRo = 998.3
                mVI = 0.000001007
            Case 21 To 21.99
                mRo = 998.1
                mVI = 0.000000986
            Case 22 To 22.99
                mRo = 997.8
                mVI = 0.000000965
            Case 23 To 23.99
                mRo = 997.6
                mVI = 0.000000943
            Case 24 To 24.99
                mRo = 997.4
                mVI = 0.000000921
            Case 25 To 25.99
                mRo = 997.1
                mVI = 0.000000901
            Case 26 To 26.99
                mRo = 996.8
                mVI = 0.000000891
            Case 27 To 27.99
                mRo = 996.6
                mVI = 0.000000881
            Case 28 To 28.99
                mRo = 996.3
                mVI = 0.000000872
            Case 29 To 29.99
                mRo = 996.0
                mVI = 0.000000862
            Case 30 To 30.99
                mRo = 995.7
                mVI = 0.000000853
            Case 31 To 31.99
                mRo = 995.4
                mVI = 0.0000008335
            Case 32 To 32.99
                mRo = 995.1
                mVI = 0.0000008141
            Case 33 To 33.99
                mRo = 994.7
                mVI = 0.0000007946
            Case 34 To 34.99
                mRo = 994.4
                mVI = 0.0000007751
            Case 35 To 35.99
                mRo = 994.0
                mVI = 0.0000007557
            Case 36 To 36.99
                mRo = 993.7
                mVI = 0.0000007364
            Case 37 To 37.99
                mRo = 993.3
                mVI = 0.0000007167
            Case 38 To 38.99
                mRo = 993.0
                mVI = 0.0000006973
            Case 39 To 39.99
                mRo = 992.7
                mVI = 0.0000006778
            Case 40 To 40.99
                mRo = 992.3
                mVI = 0.0000006584
            Case 41 To 41.99
                mRo = 991.9
                mVI = 0.0000006481
            Case 42 To 42.99
                mRo = 991.5
                mVI = 0.0000006379
            Case 43 To 43.99
                mRo = 991.1
                mVI = 0.0000006277
            Case 44 To 44.99
                mRo = 990.7
                mVI = 0.0000006175
            Case 45 To 45.99
                mRo = 990.2
                mVI = 0.0000006073
            Case 46 To 46.99
                mRo = 989.8
                mVI = 0.000000597
            Case 47 To 47.99
                mRo = 989.4
                mVI = 0.0000005868
            Case 48 To 48.99
                mRo = 988.9
                mVI = 0.0000005766
            Case 49 To 49.99
                mRo = 988.4
                mVI = 0.0000005664
            Case 50 To 50.99
                mRo = 988.0
                mVI = 0.0000005562
            Case 51 To 51.99
                mRo = 987.6
                mVI = 0.0000005483
            Case 52 To 52.99
                mRo = 987.1
                mVI = 0.0000005404
            Case 53 To 53.99
                mRo = 986.6
                mVI = 0.0000005326
            Case 54 To 54.99
                mRo = 986.2
                mVI = 0.0000005248
            Case 55 To 55.99
                mRo = 985.7
                mVI = 0.000000517
            Case 56 To 56.99
                mRo = 985.2
                mVI = 0.0000005092
            Case 57 To 57.99
                mRo = 984.6
                mVI = 0.0000005014
            Case 58 To 58.99
                mRo = 984.2
                mVI = 0.0000004936
            Case 59 To 59.99
                mRo = 983.7
                mVI = 0.0000004858
            Case 60 To 60.99
                mRo = 983.2
                mVI = 0.0000004781
            Case 61 To 61.99
                mRo = 982.6
                mVI = 0.0000004718
            Case 62 To 62.99
                mRo = 982.1
                mVI = 0.0000004655
            Case 63 To 63.99
                mRo = 981.5
                mVI = 0.0000004592
            Case 64 To 64.99
                mRo = 981.0
                mVI = 0.000000453
            Case 65 To 65.99
                mRo = 980.5
                mVI = 0.0000004467
            Case 66 To 66.99
                mRo = 979.9
                mVI = 0.0000004404
            Case 67 To 67.99
                mRo = 979.2
                mVI = 0.0000004342
            Case 68 To 68.99
                mRo = 978.8
                mVI = 0.0000004279
            Case 69 To 69.99
                mRo = 978.2
                mVI = 0.0000004216
            Case 70 To 70.99
                mRo = 977.7
                mVI = 0.0000004154
            Case 71 To 71.99
                mRo = 977.0
                mVI = 0.0000004104
            Case 72 To 72.99
                mRo = 976.5
                mVI = 0.0000004055
            Case 73 To 73.99
                mRo = 975.9
                mVI = 0.0000004005
            Case 74 To 74.99
                mRo = 975.3
                mVI = 0.0000003956
            Case 75 To 75.99
                mRo = 974.8
                mVI = 0.0000003906
            Case 76 To 76.99
                mRo = 974.1
                mVI = 0.0000003857
            Case 77 To 77.99
                mRo = 973.5
                mVI = 0.0000003807
            Case 78 To 78.99
                mRo = 972.9
                mVI = 0.0000003758
            Case 79 To 79.99
                mRo = 972.3
                mVI = 0.0000003708
            Case 80 To 80.99
                mRo = 971.6
                mVI = 0.0000003659
            Case 81 To 81.99
                mRo = 971.0
                mVI = 0.000000362
            Case 82 To 82.99
                mRo = 970.4
                mVI = 0.0000003582
            Case 83 To 83.99
                mRo = 969.7
                mVI = 0.0000003543
            Case 84 To 84.99
                mRo = 969.1
                mVI = 0.0000003505
            Case 85 To 85.99
                mRo = 968.4
                mVI = 0.0000003466
            Case 86 To 86.99
                mRo = 967.8
                mVI = 0.0000003428
            Case 87 To 87.99
                mRo = 967.1
                mVI = 0.0000003389
            Case 88 To 88.99
                mRo = 966.5
                mVI = 0.0000003351
            Case 89 To 89.99
                mRo = 965.8
                mVI = 0.0000003312
            Case 90 To 90.99
                mRo = 965.2
                mVI = 0.0000003274
            Case 91 To 91.99
                mRo = 964.5
                mVI = 0.000000324
            Case 92 To 92.99
                mRo = 963.8
                mVI = 0.0000003207
            Case 93 To 93.99
                mRo = 963.0
                mVI = 0.0000003174
            Case 94 To 94.99
                mRo = 962.3
                mVI = 0.0000003141
            Case 95 To 95.99
                mRo = 961.6
                mVI = 0.0000003108
        End Select

    End Sub
End Module
