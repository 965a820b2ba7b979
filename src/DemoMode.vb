''' <summary>
''' Counts program starts in the file De0Nu5. Demolesen reads the count, Demoschreiben adds one and
''' saves it, and DemoGrenze locks features by the new count.
''' </summary>
Module DemoMode
  Dim NZ As String
  Dim DateiNr As Integer
  Dim Dateiname As String
  Dim De As Integer
  Public Sub Demolesen()
    Dateiname = "De0Nu5"
    NZ = Chr(13) & Chr(10)
    DateiNr = FreeFile()
    Try
      FileOpen(DateiNr, Dateiname, OpenMode.Input)
      Input(DateiNr, De)
      FileClose(DateiNr)
      Demoschreiben()
    Catch

      ' Without a readable file, De keeps its prior value, which is 0 at first start.
      Demoschreiben()
    End Try
  End Sub
  Public Sub Demoschreiben()
    FileClose(DateiNr)
    DateiNr = FreeFile()
    De = De + 1
    FileOpen(DateiNr, "De0Nu5", OpenMode.Output)
    Print(DateiNr, De)
    FileClose(DateiNr)
    DemoGrenze()
  End Sub
  Public Sub DemoGrenze()
    ' For example, a count of 3 disables both saving and printing and opens the demo form modally.
    If De > 1 Then
      frmFussbodHzDialog.mnuSaveItem.Enabled = False
    End If
    If De > 2 Then
      frmFussbodHzDialog.mnuDruckenItem.Enabled = False
    End If
    If De >= 3 Then
      frmFbHzBildDialog.Show()
      frmDemo.ShowDialog()
    End If
  End Sub
End Module
