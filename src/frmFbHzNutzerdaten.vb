''' <summary>
''' Collects a licensee's name, address, phone and e-mail from text boxes, checks each field in
''' turn, and writes the accepted values as one line to the file "Lizensnehmer". The click handler
''' sets the file number, file name and prompt before anything else, because Anwender and the
''' access-code prompt depend on them. After the file is written, the form closes and asks for an
''' access code. A code equal to FloorHeatingKey leads to AuswSpeich.
''' </summary>
Public Class frmFbHzNutzerdaten
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "
    Public Nutzer As String
    Public Dateiname1 As String
    Public NewLine As String
    Public HName As String
    Public Vorname As String
    Public Strasse As String
    Public HouseNumber As String
    Public PostalCode As String
    Public City As String
    Public Telefon As String
    Public Maile As String
    Private Prompt As String
    Private DateiNr As Integer
    <STAThread()> _
    Shared Sub Main()
        'Setzt den Haupteinstiegspunkt der Anwendung
        Application.Run(New frmFbHzNutzerdaten)
    End Sub

#End Region
    Private Sub btnWeiter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWeiter.Click

        ' FreeFile returns the next unused file number. Anwender reuses it, so Anwender only works
        ' after this handler has set DateiNr and Dateiname1.
        DateiNr = FreeFile()
        Prompt = "Geben Sie Ihren Zugangscode ein"
        Dateiname1 = "Lizensnehmer"
        NewLine = vbCrLf

        ' Text fields are accepted only if they are non-empty and not purely numeric, so a name
        ' like "123" is refused. Checking stops at the first failing field, and the fields after
        ' it keep their old values.
        If Not IsNumeric(txtName.Text) And txtName.Text <> "" Then
            HName = txtName.Text
        Else
            MsgBox("Geben Sie bitte Ihren Namen ein!", MsgBoxStyle.Information, "Eingabeberichtigung Name")
            frmFbHzNutzerdatenDialog.txtName.Focus()
            Exit Sub
        End If

        If Not IsNumeric(txtVName.Text) And txtVName.Text <> "" Then
            Vorname = txtVName.Text
        Else
            MsgBox("Geben Sie bitte Ihren Vornamen ein!", MsgBoxStyle.Information, "Eingabeberichtigung Vorname")
            frmFbHzNutzerdatenDialog.txtVName.Focus()
            Exit Sub
        End If

        If Not IsNumeric(txtStrasse.Text) And txtStrasse.Text <> "" Then
            Strasse = txtStrasse.Text
        Else
            MsgBox("Geben Sie bitte den Strassennamen ein!", MsgBoxStyle.Information, "Eingabeberichtigung Strasse")
            frmFbHzNutzerdatenDialog.txtStrasse.Focus()
            Exit Sub
        End If

        ' Unlike the text fields, the house number must be numeric, so "12a" is rejected. Postal
        ' code and telephone follow the same rule.
        If IsNumeric(HouseNumberTextBox.Text) And HouseNumberTextBox.Text <> "" Then
            HouseNumber = HouseNumberTextBox.Text
        Else
            MsgBox("Geben Sie bitte Ihre Hausnummer ein!", MsgBoxStyle.Information, "Eingabeberichtigung HausNr")
            frmFbHzNutzerdatenDialog.HouseNumberTextBox.Focus()
            Exit Sub
        End If

        If IsNumeric(PostalCodeTextBox.Text) And PostalCodeTextBox.Text <> "" Then
            PostalCode = PostalCodeTextBox.Text
        Else
            MsgBox("Geben Sie bitte Ihre Postleitzahl ein!", MsgBoxStyle.Information, "Eingabeberichtigung Postleitzahl")
            frmFbHzNutzerdatenDialog.PostalCodeTextBox.Focus()
            Exit Sub
        End If

        If Not IsNumeric(txtOrt.Text) And txtOrt.Text <> "" Then
            City = txtOrt.Text
        Else
            MsgBox("Geben Sie bitte den Ort ein!", MsgBoxStyle.Information, "Eingabeberichtigung Ort")
            frmFbHzNutzerdatenDialog.txtOrt.Focus()
            Exit Sub
        End If

        If IsNumeric(txtTelef.Text) And txtTelef.Text <> "" Then
            Telefon = txtTelef.Text
        Else
            MsgBox("Geben Sie bitte Ihre Telefonnummer ein! Ohne Leerzeichen!!", MsgBoxStyle.Information, "Eingabeberichtigung Telefon")
            frmFbHzNutzerdatenDialog.txtTelef.Focus()
            Exit Sub
        End If

        If Not IsNumeric(txtMaile.Text) And txtMaile.Text <> "" Then
            Maile = txtMaile.Text
        Else
            MsgBox("Geben Sie bitte Ihre E-Maileadresse ein!", MsgBoxStyle.Information, "Eingabeberichtigung E-Maile")
            frmFbHzNutzerdatenDialog.txtMaile.Focus()
            Exit Sub

        End If

        Anwender()
        Me.Close()
        ' The entered code is compared with FloorHeatingKey. If they differ and FloorHeatingKey
        ' also differs from ProductKey, the program ends. If they differ but FloorHeatingKey
        ' equals ProductKey, nothing further happens.
        If FloorHeatingKey = InputBox(Prompt) Then
            frmFbHzKennungDialog.Close()
            frmFbHzNutzerdatenDialog.Close()
            AuswSpeich()
        Else
            If FloorHeatingKey <> ProductKey Then
                MsgBox("Zugangscode falsch")
                frmFbHzBildDialog.Close()
                Beenden()
            End If
        End If

    End Sub

    Public Sub Anwender()
        ' Closing first releases any file still open on this number, so FileOpen can reuse it.
        FileClose(DateiNr)
        ' Output mode creates or overwrites the file, so only the latest entry is kept.
        FileOpen(DateiNr, Dateiname1, OpenMode.Output)
        PrintLine(DateiNr, HName, Vorname, Strasse, HouseNumber, PostalCode, City, Telefon, Maile)
        FileClose(DateiNr)
        ' With no argument, FileClose closes every file opened with FileOpen.
        FileClose()
    End Sub

End Class
