''' <summary>
''' Reads the stored key from the file named by Dateiname and picks the start path from the result.
''' AuswSpeich writes FloorHeatingKey back to that file. AuswSpeich and LesenAusw both use DateiNr
''' and Dateiname, which Vergleich sets, so Vergleich has to run first.
''' </summary>
Module AccessControl
  Public FloorHeatingKey As String
  Dim Dateiname As String
  Public ProductKey As String
  Public Kennung As String
  Dim Temp As String
  Public UserName As String
  Public Sub Vergleich()
    DateiNr = FreeFile()
    ProductKey = "YOUR_PRODUCT_KEY"
    Dateiname = "Kennung"
    Try
      LesenAusw()
      frmFbHzBildDialog.btnLesen.Visible = True
      frmFbHzBildDialog.tmTimer2.Enabled = True
      frmFbHzBildDialog.tmTimer2.Start()
      frmFbHzBildDialog.Show()
    Catch ex As Exception
      ' Any exception from LesenAusw or from the form calls, such as an unreadable file, opens the
      ' identification dialog instead.
      Nutzer()
    End Try

  End Sub
  Public Sub AuswSpeich()
    FileOpen(DateiNr, Dateiname, OpenMode.Output)
    Print(DateiNr, FloorHeatingKey)
    FileClose(DateiNr)
  End Sub
  Public Sub LesenAusw()
    FileOpen(DateiNr, Dateiname, OpenMode.Input)
    Temp = LineInput(DateiNr)
    FloorHeatingKey = Temp
    FileClose(DateiNr)
  End Sub
  Public Sub Titelblatt()
    frmFbHzVerwaltenDialog.Show()
    frmFbHzVerwaltenDialog.txtProjektNr.Focus()
  End Sub
  Public Sub VertragSehe()
    frmFbHzNutzerdatenDialog.Show()
  End Sub
  Public Sub Nutzer()
    frmFbHzKennungDialog.Enabled = True
    frmFbHzKennungDialog.txtTextBox1.Select(1, 0)
    frmFbHzKennungDialog.Show()
  End Sub
  Public Sub Beenden()
    End
  End Sub

End Module
