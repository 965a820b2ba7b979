''' <summary>
''' Builds the plain-text report header from the Persodat fields. KopfZeile sets the line breaks,
''' pipe type names, titles and separators, and computes the padding widths in n3. BuildHeader then
''' joins the project, author, client and site fields with that padding. It stores the text in Druck
''' and Ergebnis, so KopfZeile must run first.
''' </summary>
Module PrintHeader
  Public Druck As String
  Dim n3(5) As Short
  Public Sub KopfZeile()
    NewLine = Chr(13) & Chr(10)
    CarriageReturn = Chr(13)
    PipeTypeNames(1) = "Pe-X-Rohr" : PipeTypeNames(2) = "Cu-Rohr" : PipeTypeNames(3) = "BP/PP-Rohr"
    ReportSubtitle = "zenmerix-p die kleinen Hilfen"
    ReportTitle = "Berechnung der Fussbodenheizung"
    'fortlaufender Unterstrich am Zeilenende darf nur Minus- oder Kleinzeichen sein
    SeparatorLong = "--------------------------------------------------------------------------"
    SeparatorShort = "--------------------------------------------------------------------"
    SeparatorMedium = "===================================================================="
    ' Each pad is a column width minus the length of the field text, so the field that follows
    ' starts at a fixed column. For example, a 4-character project number gives 9 - 4 = 5 spaces.
    n3(0) = 9 - Len(Persodat(0))
    n3(1) = 20 - Len(Persodat(1))
    n3(2) = 30 - Len(Persodat(4))
    n3(3) = 38 - (Len(Persodat(5)) + Len(Persodat(6)))
    n3(4) = 36 - (Len(Persodat(10)) + Len(Persodat(11)))
    n3(5) = 31 - Len(Persodat(6))

  End Sub
  Public Sub BuildHeader()
    Druck = NewLine + NewLine + ReportSubtitle + NewLine + SeparatorShort + NewLine + "Projekt Nr.:" + Persodat(0) + Space(n3(0)) + "bearbeitet von: " + Persodat(1) _
  + Space(n3(1)) + "Datum:" + Persodat(2) + NewLine + "für: " + Persodat(4) + Space(n3(2)) + Persodat(3) + NewLine + "in: " + Persodat(5) + Space(2) + Persodat(6) _
  + Space(n3(3)) + Persodat(8) + Space(2) + Persodat(7) + NewLine + "Telefon: " + Persodat(9) + NewLine + "B.V.: " + Persodat(10) + Space(2) + Persodat(11) _
  + Space(n3(4)) + Persodat(13) + Space(2) + Persodat(12) + NewLine + "Telefon: " + Persodat(14) + NewLine + SeparatorMedium + NewLine + NewLine + ReportTitle + NewLine + SeparatorShort + NewLine + NewLine
    Ergebnis = Druck
  End Sub
End Module
