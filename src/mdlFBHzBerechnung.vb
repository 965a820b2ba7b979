Module mdlFBHzBerechnung

  ''' <summary>
  ''' Sig is used only in the radiation term of FbHzberech, where it is divided by 10 ^ 8 and
  ''' temperatures are shifted by 273.
  ''' </summary>
  Private Const Sig As Double = 5.22
  Private Const Pi As Double = 3.141592654
  Public Const UpwardSurfaceCoefficient As Double = 7.7
  Public Const DownwardSurfaceCoefficient As Double = 5.9
  Public Const SideSurfaceCoefficient As Double = 12.5
  Public Const DefaultPipeSpacing As Double = 8
  Public Const WallLossFactor As Double = 0.17
  Public Const SpecificHeatFactor As Double = 0.36
  Public Const AirDensity As Double = 1.2931
  Private Const e As Double = 2.718281828

  Public gZeile As String
  ''' <summary>
  ''' These indexes select the room in every per-room array. Arrays declared (85) accept 0 to 85.
  ''' </summary>
  Public CurrentIndex As Integer 'run_variable fuer Raumnummer
  Public LayerIndex As Integer 'pointer fuer Materialart
  Public RoomIndex As Integer 'FussbodenMaterialstaerkezeile
  Public LayerConductivity(20) As Double 'Waermeleitfaehigkeit des Materials
  Public PipeTypeIndex As Integer 'pointer fuer Rohrmaterial(Preliste) und Rauhtiefe
  Public LoopIndex As Integer 'pointer fuer Unterteilung Teilflaechen Durchschnittstemp
  Public CircuitIndex As Integer 'pointer fuer Rohrlaenge Fboden Maeander
  Public LayerRow As Integer 'pointer fuer Unterteilung Teilflaechen bis 9 die prinzipielle Teilung
  Public CeilingLayerCount As Integer 'pointer fuer Unterteilung Teilflaechen bis 9 die einzelnen Teilungen
  Public MaterialIndex As Integer 'pointer fuer Fussbodenmaterial
  Public CeilingTakenOver As Integer 'pointer fuer Ausdruck nach Comza
  Public RoomStepCount As Integer 'pointer fuer Ausdruck nach Comza
  Public gRaumFl As Double
  Public gdAussen As Integer
  Dim mdFb As Double
  Dim mdWa As Double
  Public WallDValue As Double 'verlorene Waermemenge pro Quad.-Meter
  Public AltWallDValue As Double
  Dim mWüStr As Double 'in W pro Quadratmeter
  Dim mWüFbKonv As Double 'in W pro Quadratmeter
  Dim mKFb As Double
  Dim mKDe As Double
  Dim mSrohr As Double
  Dim mEta As Double
  Dim mdI As Double
  Dim m_m As Double
  Dim maFb As Double
  Dim mdU As Double
  Public gdVorl As Double
  Public gdRueckl As Double
  Public PipeWallThickness As Double
  Public PipeOuterDiameter As Double
  Dim mb As Double
  Dim mBMäan As Double
  Dim mEta1 As Double

  Public RunningNumbers(85) As Integer
  Public RoomNumber As Integer = 1
  Public RoomNumbers(85) As String
  Public gRVerw(85) As String
  Public IndoorTemperatures(85) As Double      'Innentemperaturen
  Public UnderfloorTemperatures(85) As Double     'Untertemperaturen
  Public gdFbTemp(85) As Double
  Public gRFläch(85) As Double   'in qm
  Public gRgFläch(85) As Double
  Public MaterialGrid(85, 20) As String
  Public LayerThicknessGrid(85, 20) As Double  'Materialstärke in Zentimeter
  Public gDwert(85) As Double    'verlorene Wärm in Watt Fußboden
  Public gdWand(85) As Double    'Wandtemperatur im Raum
  Public gQraum(85) As Double    'Fussbodenheizleistung fuer einen Raum
  Public gMäanA(85) As Double    'Fussbodenflaeche mit Mäander
  Public gQMäan(85) As Double
  Public gQAMäan(85) As Double
  Public FloorResistances(85) As Double
  Public gSkpaDe(85) As Double
  Public gSkpaBel(85) As Double
  Public FloorHeatOutput(85) As Double     'QFb
  Public CeilingHeatOutput(85) As Double     'QDe
  Public FloorCeilingHeatOutput(85) As Double
  Public TotalHeatOutput(85) As Double
  Public gQunt(85) As Double    'QGes minus QRa
  Public PipeConductivities(4) As Double
  Public PipeTypeNames(4) As String
  Public FloorPipeSpacings(85) As Double
  Public gRaMäan(85) As Double
  Public gBreite As Decimal
  Public gLänge As Decimal
  Public gAges As Double
  Public PipeSpacing As Double
  Public FloorResistanceTotal As Double
  Public gTeilFl(85, 5) As Decimal
  Public gHzFläche(85) As Double
  Public TotalHeatingArea(85) As Double   'Heizflaeche inclusive Mäanderflaeche
  Public gSkpa As Double            'Summe kpa zur Ueberpruefung:  1. Gebäudezuordnung 2.Nach Wärmewiderstand
  Public gWärmewiderstand As String 'Summe KPa verlorene Waerme
  Public MeanWaterTemperature As Double
  Public GivenPipeSpacing As Double
  Public gBogMäan As Integer
  Public MeanderPitch As Double
  Public gSumTlFl As Double		'Summe der Teilflaechen
  Public RoomsLeft As Integer					'Counter fuer Teilflaechen (TlFl
  Public FloorHeatFlux As Double					'Waermeabgabe pro qm Hzbodenflaeche in W
  Public mQAMäan As Double		    'WWaermeabgabe Mäanderrohr, soweit im Raum

  ''' <summary>
  ''' Maps the room temperature to a floor surface temperature in bands: up to 15.1, up to 22.1, up
  ''' to 25.1 and above.
  ''' </summary>
  Public Sub FbTemp()
    If IndoorTemperatures(CurrentIndex) <= 15.1 Then
      mdFb = 27
    ElseIf IndoorTemperatures(CurrentIndex) <= 22.1 Then
      mdFb = 29
    ElseIf IndoorTemperatures(CurrentIndex) <= 25.1 Then
      mdFb = 32
    Else
      mdFb = 33
    End If
  End Sub

  Public Sub Raumberechnung()
    Dim RaumFl As Decimal
    ' Decimal keeps the product exact, e.g. 4.5 * 3.2 = 14.4. gAges is a running total and is
    ' never reset here.
    RaumFl = gLänge * gBreite
    gAges = gAges + CDbl(RaumFl)
  End Sub
  Public Sub WärmeFb()
    Dim Stärke1 As Double
    gZeile = Chr(13) & Chr(10)
    LayerConductivity(0) = 1.2 : LayerConductivity(1) = 1.2 : LayerConductivity(2) = 0.87 : LayerConductivity(3) = 0.98 : LayerConductivity(4) = 1.1 : LayerConductivity(5) = 0.23
    LayerConductivity(6) = 0.15 : LayerConductivity(7) = 0.202 : LayerConductivity(8) = 0.03 : LayerConductivity(9) = 0.035 : LayerConductivity(10) = 0.21 : LayerConductivity(11) = 2.1
    LayerConductivity(12) = 0.35 : LayerConductivity(13) = 0.21 : LayerConductivity(14) = 3.5 : LayerConductivity(15) = 2.3 : LayerConductivity(16) = 390 : LayerConductivity(17) = 0.35
    LayerConductivity(18) = 0.22 : LayerConductivity(19) = 52
    ' Each of these three adjustments applies to its own layer only: Estrich (column 1),
    ' Anhydrit-Estrich (0) and Beton (13). The grid value is changed in place; each add writes it
    ' afresh from the dialog first.
    If LayerIndex = 1 Then LayerThicknessGrid(CurrentIndex, LayerIndex) = LayerThicknessGrid(CurrentIndex, LayerIndex) - (PipeOuterDiameter + 5)
    If LayerIndex = 0 Then LayerThicknessGrid(CurrentIndex, LayerIndex) = LayerThicknessGrid(CurrentIndex, LayerIndex) - (PipeOuterDiameter + 5)
    If LayerIndex = 13 Then LayerThicknessGrid(CurrentIndex, LayerIndex) = LayerThicknessGrid(CurrentIndex, LayerIndex) + 5
    ' Thickness comes from LayerIndex but conductivity from MaterialIndex, so both must point at
    ' the same layer. Example: 50 / (1.2 * 1000) = 0.0417.
    Stärke1 = LayerThicknessGrid(CurrentIndex, LayerIndex) / (LayerConductivity(MaterialIndex) * 1000)
    frmWärmeDurchgangDialog.txtStärke.Text = ""
    frmWärmeDurchgangDialog.cbFussboden.Focus()
    Dim Waerm As String
    Waerm = "" + frmWärmeDurchgangDialog.cbFussboden.Text + "      " + Format(LayerConductivity(MaterialIndex), "0.000#") + "                   " + Format(LayerThicknessGrid(CurrentIndex, LayerIndex), "##0.00") _
    + "                   " + Format(Stärke1, "##0.00")
    ' The text table and the resistance sum only grow. They must be cleared before another room
    ' starts.
    gWärmewiderstand = gWärmewiderstand + Waerm + gZeile
    frmWärmeDurchgangDialog.TextBox1.Text = gWärmewiderstand
    FloorResistanceTotal = FloorResistanceTotal + Stärke1
  End Sub

  Public Sub DWert()
    'Waermeverlust nach der Formel fb->-nachAO(31)VT/29.9.95
    Dim Ha, Up, QFb As Double
    Ha = 2.75
    gRFläch(CurrentIndex) = gRaumFl
    ' Treats the room as a square box of height Ha: floor plus ceiling plus four walls of side
    ' Sqrt(A). For A = 16: 32 + 4 * 4 * 2.75 = 76.
    Up = 2 * gRFläch(CurrentIndex) + System.Math.Sqrt(gRFläch(CurrentIndex)) * 4 * Ha
    QFb = WallLossFactor * gRFläch(CurrentIndex) * Ha * (IndoorTemperatures(CurrentIndex) - gdAussen)
    Dim Qgesamt As Double
    Qgesamt = gQraum(CurrentIndex) - QFb
    ' When the room temperature equals gdAussen this divides by zero, and Double gives Infinity or
    ' NaN rather than an exception.
    gDwert(CurrentIndex) = Qgesamt / (Up * (IndoorTemperatures(CurrentIndex) - gdAussen))
    'Waermeverlust aufgerundet (muss >= ist als Waermebedarf
    gDwert(CurrentIndex) = Int(gDwert(CurrentIndex) * 100 + 0.5) / 100
  End Sub
  ''' <summary>
  ''' Needs DWert for this room first. It also sets mdI, which FbHzberech and Iterat read. Example:
  ''' mdI 20, gdAussen -12, D-value 0.5 gives 20 - 0.5 / 7.7 * 32 = 17.92.
  ''' </summary>
  Public Sub WandTemp()
    WallDValue = gDwert(CurrentIndex)
    mdI = IndoorTemperatures(CurrentIndex)
    mdWa = mdI - WallDValue / UpwardSurfaceCoefficient * (mdI - gdAussen)
    gdWand(CurrentIndex) = mdWa
  End Sub
  ''' <summary>
  ''' Run after WandTemp, since it uses mdWa and mdI from there. It sets mdFb, maFb, mKFb, mKDe and
  ''' m_m, which Iterat, Mäander, Vorlauf and ergebn read.
  ''' </summary>
  Public Sub FbHzberech()
    Dim Ad As Double
    FbTemp() 'sub Fussbodentemperatur aus Raumtemp ermittelt
    gdFbTemp(CurrentIndex) = mdFb
    mdU = UnderfloorTemperatures(CurrentIndex)
    ' Below 5.1 the underside uses SideSurfaceCoefficient instead of DownwardSurfaceCoefficient.
    If mdU < 5.1 Then
      Ad = SideSurfaceCoefficient
    Else
      Ad = DownwardSurfaceCoefficient
    End If
    ' Divides by mdFb - mdWa, so equal floor and wall temperatures give NaN.
    mWüStr = Sig * ((mdFb + 273) ^ 4 - (mdWa + 273) ^ 4) / (10 ^ 8 * (mdFb - mdWa))
    ' For mdFb 29 and mdI 20: 9 ^ 0.25 * 3.25 = 5.63. A floor cooler than the room gives NaN from
    ' the fractional power.
    mWüFbKonv = ((mdFb - mdI) ^ 0.25) * 3.25
    maFb = mWüStr + mWüFbKonv
    FloorHeatFlux = (mWüStr + mWüFbKonv) * (mdFb - mdI)
    ' A zero flow entry for PipeTypeIndex makes mSrohr Infinity. The same mSrohr is added to both
    ' the floor and the ceiling path.
    mSrohr = PipeWallThickness * 2 * Pi / (PipeConductivities(PipeTypeIndex) * 1000)
    mKFb = 1 / ((1 / maFb) + FloorResistances(CurrentIndex) + gSkpaBel(CurrentIndex) + mSrohr)
    mKDe = 1 / (1 / Ad + gSkpaDe(CurrentIndex) + mSrohr)
    'hier kann auch vereinfachte Gleichung von Functional genommen werden
    ' PipeOuterDiameter must exceed 2 * PipeWallThickness: equal gives Infinity, smaller gives NaN.
    ' Iterat and Mäander divide by m_m.
    m_m = System.Math.Sqrt(202.64 * (mKFb + mKDe) / (LayerConductivity(1) * (PipeOuterDiameter - 2 * PipeWallThickness)))
    ' maFb and mKFb keep the unrounded values; only the stored flux is rounded to hundredths.
    FloorHeatFlux = Int(FloorHeatFlux * 100 + 0.5) / 100
  End Sub
  Public Sub Iterat()
    Dim ta As Double
    Dim tg As Double
    Dim tz As Double
    Dim Naeh As Double
    Dim Naehr As Double
    Dim Abw As Double
    Dim Ta1 As Double
    Dim S3 As Double
    Dim KamFb As Double
    Dim kad As Double
    Dim aFbK As Double
    Dim Nenner As Double
    ' Inverse of Vorlauf, which stores HF + 4 in gdVorl.
    MeanWaterTemperature = gdVorl - 4
    KamFb = mKFb / mKDe + 1
    kad = 1 / KamFb
    aFbK = maFb / mKFb
    tz = kad * (mdI - mdU) + aFbK * (mdFb - mdI)
    Nenner = MeanWaterTemperature - mdFb + kad * (mdI - mdU)
    ' Nenner is zero when MeanWaterTemperature equals mdFb - kad * (mdI - mdU).
    mEta = tz / Nenner
    Naeh = 1
    ' Newton step on mEta * x - (S3 - 1) / (S3 + 1), with tg as its slope, starting at 1. The loop
    ' ends when a step is below 0.005, or when a zero slope or denominator has made it NaN.
    Do
      S3 = e ^ (2 * Naeh)
      Ta1 = (S3 - 1) / (S3 + 1)
      ta = mEta * Naeh - Ta1
      tg = mEta - 1 + (Ta1 ^ 2)
      Naehr = Naeh - (ta / tg)
      Abw = Math.Abs(Naehr - Naeh)
      Naeh = Naehr
    Loop Until Abw < 0.005 Or Double.IsNaN(Abw)
    ' PipeSpacing is 2 * x * 1000 / m_m, with x the last Newton value.
    PipeSpacing = (2 * Naehr * 1000) / m_m
  End Sub
  Public Sub Umwand()
    Dim StrRa As String
    ' The text has at least three digits before the decimal point, and the second and third decide.
    ' 123.4 becomes 100, 178 becomes 150 and 87.3 (087.3) becomes 50; exactly 50 in those places
    ' keeps the value unchanged.
    StrRa = Format(PipeSpacing, "000.####")
    If Val(Mid$(StrRa, 2, 2)) < 50 Then
      Mid(StrRa, 2, 2) = "00"
      StrRa = Mid$(StrRa, 1, 1) + "00"
    Else : If Val(Mid$(StrRa, 2, 2)) > 50 Then
        Mid(StrRa, 2, 2) = "50"
        StrRa = Val(Mid$(StrRa, 1, 1)) & "50"
      End If
    End If
    PipeSpacing = Val(StrRa)
  End Sub
  Public Sub Umwand10()  'Abrundung Rohrabstand auf volle 10 cm

    Dim StrRa As String
    Dim Leg As Integer
    ' Rounds to a whole number, then zeroes the last digit: 87.6 gives 88, then 80, so the tens
    ' are cut, not rounded.
    PipeSpacing = Int(PipeSpacing + 0.5)
    StrRa = PipeSpacing
    Leg = StrRa.Length
    If Val(Mid$(PipeSpacing, Leg, 1)) <> 0 Then Mid(StrRa, Leg, 1) = "0"
    PipeSpacing = Val(StrRa)
  End Sub
  ''' <summary>
  ''' Needs FbHzberech and Mäander for this room first. It divides by gMäanA, gRaMäan and
  ''' FloorHeatFlux, the first two set to 0.000001 and 1 for a room without meander.
  ''' </summary>
  Public Sub ergebn()
    Dim RgAFlch As Double
    'momentan kein division by zero
    If gRaMäan(CurrentIndex) = 0 Then
      ' The values 1 and 0.000001 keep the divisions by these entries below finite for this room.
      gRaMäan(CurrentIndex) = 1
      gMäanA(CurrentIndex) = 0.000001
      PipeHydraulics.gRLgMäan(CurrentIndex) = 0
    End If
    ' A meander area below 0.3 drops the edge output from Mäander.
    If gMäanA(CurrentIndex) < 0.3 Then mQAMäan = 0
    gQMäan(CurrentIndex) = gMäanA(CurrentIndex) * FloorHeatFlux + mQAMäan
    gQAMäan(CurrentIndex) = gQMäan(CurrentIndex) / gMäanA(CurrentIndex)
    RgAFlch = (gQraum(CurrentIndex) - gQMäan(CurrentIndex)) / FloorHeatFlux
    ' The remaining heated area never exceeds the room area.
    If RgAFlch > gRFläch(CurrentIndex) Then RgAFlch = gRFläch(CurrentIndex)
    ' Half-up rounding to hundredths: 12.346 gives 1235, stored as 12.35.
    RgAFlch = Int(RgAFlch * 100 + 0.5)
    gHzFläche(CurrentIndex) = RgAFlch / 100
    gRgFläch(CurrentIndex) = gHzFläche(CurrentIndex)
    FloorHeatOutput(CurrentIndex) = gRgFläch(CurrentIndex) * FloorHeatFlux
    CeilingHeatOutput(CurrentIndex) = gRgFläch(CurrentIndex) * mKDe * (IndoorTemperatures(CurrentIndex) - UnderfloorTemperatures(CurrentIndex))
    FloorCeilingHeatOutput(CurrentIndex) = FloorHeatOutput(CurrentIndex) + CeilingHeatOutput(CurrentIndex)
    TotalHeatOutput(CurrentIndex) = FloorHeatOutput(CurrentIndex) + CeilingHeatOutput(CurrentIndex) + gQMäan(CurrentIndex)
    gQunt(CurrentIndex) = TotalHeatOutput(CurrentIndex) - gQraum(CurrentIndex)
    ' The reported output is capped at the requirement gQraum. gQunt keeps the surplus, which is
    ' negative on a shortfall.
    If TotalHeatOutput(CurrentIndex) > gQraum(CurrentIndex) Then
      FloorCeilingHeatOutput(CurrentIndex) = gQraum(CurrentIndex)
    Else
      FloorCeilingHeatOutput(CurrentIndex) = TotalHeatOutput(CurrentIndex)
    End If
    TotalHeatingArea(CurrentIndex) = gHzFläche(CurrentIndex) + gMäanA(CurrentIndex)
    ' The return temperature is always the flow temperature minus 8.
    gdRueckl = gdVorl - 8
    PipeHydraulics.PartialLengthTable(CurrentIndex, CircuitIndex) = (gRgFläch(CurrentIndex) / FloorPipeSpacings(CurrentIndex)) * 1000
    PipeHydraulics.gRlMäan = (gMäanA(CurrentIndex) / gRaMäan(CurrentIndex)) * 1000
  End Sub
  ''' <summary>
  ''' The edge-zone width is 2 / (mEta * m_m) and its area is x * (length + 0.64 * (width + x)),
  ''' taken from gLänge and gBreite. Only mQAMäan leaves this method; ergebn reads it.
  ''' </summary>
  Public Sub Mäander()
    Dim QAMäan As Double
    Dim mLäng As Double
    Dim xAMäan As Double
    mLäng = CDbl(gLänge)
    mb = CDbl(gBreite)
    xAMäan = 2 / mEta / m_m
    QAMäan = xAMäan * (mLäng + 0.64 * (mb + xAMäan))
    QAMäan = Int(QAMäan * 100 + 0.5) / 100
    mQAMäan = QAMäan * FloorHeatFlux
    mQAMäan = Int(mQAMäan * 100 + 0.5) / 100
  End Sub
  ''' <summary>
  ''' Needs GivenPipeSpacing and the values from FbHzberech. The result is truncated: HF 35.7 gives
  ''' Int(39.7) = 39, which is also written to the dialog.
  ''' </summary>
  Public Sub Vorlauf()
    Dim RH As Double
    Dim HF As Double
    Dim txTest As Double
    Dim S3 As Double
    Dim Kad As Double
    RH = GivenPipeSpacing * m_m / 2 / 1000
    S3 = e ^ (2 * RH)
    txTest = (S3 - 1) / (S3 + 1) / RH
    Kad = 1 / (1 + mKFb / mKDe)
    HF = IndoorTemperatures(CurrentIndex) + ((gdFbTemp(CurrentIndex) - IndoorTemperatures(CurrentIndex)) * maFb / mKFb / txTest + Kad * (IndoorTemperatures(CurrentIndex) - UnderfloorTemperatures(CurrentIndex)) * (1 / txTest) - 1)
    gdVorl = HF + 4
    gdVorl = Int(gdVorl)
    frmFussbodHzDialog.txtdVorlauf.Text = gdVorl
    MeanWaterTemperature = HF
    mEta1 = txTest
  End Sub

End Module
