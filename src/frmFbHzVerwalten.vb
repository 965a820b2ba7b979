''' <summary>
''' Collects project, client and building-site entries and loads saved reports, sharing state with
''' the rest of the program through module-level variables such as Persodat, FloorHeatingText and
''' Ergebnis. Continuing checks three fields, copies fifteen text boxes into Persodat and only then
''' calls KopfZeile and BuildHeader before frmFussbodHzDialog is shown. Opening a file reads it line
''' by line into the report text, shows it in frmFussbodHzDialog, then calls Lesen with a name taken
''' from the chosen file and resets the ceiling counters.
''' </summary>
Public Class frmFbHzVerwalten

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Windows Forms needs the single-threaded apartment, and Application.Run keeps the message
    ''' loop going until this form closes.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(New frmFbHzVerwalten)

    End Sub

    Private Sub btnWeiter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWeiter.Click
        ' Only numeric text whose value is greater than 1 and less than 1000001 passes, so "2" and
        ' "1000000" are accepted while "1" is rejected; each failing check shows a message and
        ' leaves before anything else is stored.
        If IsNumeric((txtProjektNr.Text)) = True And txtProjektNr.Text <> "" And _
        (Val(Me.txtProjektNr.Text)) > 1 And (Val(Me.txtProjektNr.Text)) < 1000001 Then
            Persodat(0) = txtProjektNr.Text
        Else
            MsgBox("Nur Zahlen zwischen 1 und 10000000 eingeben", MsgBoxStyle.Information, _
                   "Eingabeberichtigung ProjektNr")
            frmFbHzVerwaltenDialog.txtProjektNr.Focus()
            Exit Sub
        End If
        ' The entry must be non-empty and not a number, so "abc" passes while "12" or an empty box
        ' is rejected.
        If IsNumeric((txtbearbeit.Text)) = False And txtbearbeit.Text <> "" Then
            Persodat(1) = txtbearbeit.Text
        Else
            MsgBox("Nur Buchstaben eingeben", _
                   MsgBoxStyle.Information, "Eingabeberichtigung bearbeitet")
            frmFbHzVerwaltenDialog.txtbearbeit.Focus()
            Exit Sub
        End If

        If IsDate((txtDatum.Text)) = True And txtDatum.Text <> "" Then
            Persodat(2) = txtDatum.Text
        ElseIf txtDatum.Text = "" Then
            txtDatum.Text = Date.Today
        Else
            MsgBox("Bitte Datum eingeben", _
                  MsgBoxStyle.Information, "Eingabeberichtigung Datum")
            frmFbHzVerwaltenDialog.txtDatum.Focus()
            Exit Sub
        End If

        ' Slots 0 to 2 are written again from the boxes, so all fifteen slots 0 to 14 follow the
        ' order of the text boxes listed.
        Persodat(0) = txtProjektNr.Text
        Persodat(1) = txtbearbeit.Text
        Persodat(2) = txtDatum.Text
        Persodat(3) = txtName.Text
        Persodat(4) = txtVorname.Text

        Persodat(5) = txtStrasse.Text
        Persodat(6) = txtHsNr.Text
        Persodat(7) = txtOrt.Text
        Persodat(8) = txtPLZ.Text
        Persodat(9) = txtTelefon.Text
        Persodat(10) = txtBauStr.Text
        Persodat(11) = txtBauHs.Text
        Persodat(12) = txtBauOrt.Text
        Persodat(13) = txtBauPLZ.Text
        Persodat(14) = txtBauTel.Text

        Me.DialogResult = DialogResult.OK

        KopfZeile()
        BuildHeader()
        frmFbHzVerwaltenDialog.Close()
        frmFussbodHzDialog.Show()
    End Sub


    Private Sub mnuExitItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExitItem.Click
        ' End stops the whole application right after the form closes.
        Me.Close()
        End

    End Sub

    Private Sub mnuOpenItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpenItem.Click
        DateiNr = FreeFile()
        NewLine = Chr(13) & Chr(10)
        OpenFileDialog1.Filter = "Textdateien(*.txt)|*.txt|Daten(*.dat)|*.dat"
        ' Abbrechen opens nothing and keeps the data as they are.
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        If OpenFileDialog1.FileName <> "" Then
            Try
                FileOpen(DateiNr, OpenFileDialog1.FileName, OpenMode.Input)
                ' The opened report replaces the one shown.
                FloorHeatingText = ""
                ' Each line gets carriage return and line feed appended, so a file with lines "a"
                ' and "b" becomes "a" CRLF "b" CRLF, ending with a line break.
                Do While Not EOF(DateiNr)
                    LineOfText = LineInput(DateiNr)
                    FloorHeatingText = FloorHeatingText & LineOfText & NewLine
                Loop
                Ergebnis = FloorHeatingText
                frmFussbodHzDialog.txtRichTextBox1.Text = FloorHeatingText
            Catch
                MsgBox("Fehler beim Öffnenen der Datei")
                Exit Sub
            Finally
                ' Finally closes the file number even when reading fails and Catch leaves the
                ' method, in which case Lesen is never called.
                FileClose(DateiNr)
            End Try
        End If
        ' The report has been read. The data file has the report's name with the ending "ada", as
        ' Speichern unter writes it.
        FileName = IO.Path.ChangeExtension(OpenFileDialog1.FileName, "")
        ' ChangeExtension with an empty string drops everything after the last period, so
        ' "bericht.txt" becomes "bericht." before Lesen runs.
        Call Lesen()
        ' The next room takes its own build-up, as after Nächster Raum.
        CeilingLayerCount = 0
        CeilingTakenOver = 0
        frmFussbodHzDialog.Show()

    End Sub
End Class
