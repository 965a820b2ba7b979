' Takes a length and width, each accepted only strictly between 0.1 and 30.1, and returns an area
' to the main dialog, stored in gMäanA at CurrentIndex. btnBreit derives the width from that
' dialog's area and the length, then shows btnFertig. btnFertig validates, closes this dialog,
' writes the area back and advances RoomStepCount.
Option Strict Off
Option Explicit On
Partial Public Class FrmMäanFäch
	Public Sub New()
		MyBase.New()

		'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
		InitializeComponent()
	End Sub

    ''' <summary>
    ''' gBreite1 holds the derived width while btnBreit_Click rounds it.
    ''' </summary>
    Dim gLänge1, gBreite1 As Double
	Private Sub btnFertig_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnFertig.Click
		' The dialog closes only after the checks below, so a refused entry can be corrected.
		If FBHzg1.mdlFormen.frmFussbodHzDialog.txtMäanFL.Text <> "" Then
			gLänge = Val(txtLänge.Text)
			gBreite = Val(txtBreite.Text)
		End If
		' The range is checked on the value as it is stored, so a decimal comma counts.
		If IsNumeric(txtLänge.Text) And txtLänge.Text <> "" AndAlso CDbl(txtLänge.Text) > 0.1 AndAlso CDbl(txtLänge.Text) < 30.1 Then
			gLänge = txtLänge.Text
		Else
			MsgBox("Nur Zahlen zwischen 0,1 und 30 eingeben", MsgBoxStyle.Information, "Eingabeberichtigung")
			txtLänge.Focus()
			Exit Sub
		End If

		If IsNumeric(txtBreite.Text) And txtBreite.Text <> "" AndAlso CDbl(txtBreite.Text) > 0.1 AndAlso CDbl(txtBreite.Text) < 30.1 Then
			gBreite = txtBreite.Text
		Else
			MsgBox("Nur Zahlen zwischen 0,1 und 30 eingeben", MsgBoxStyle.Information, "Eingabeberichtigung")
			txtBreite.Focus()
			Exit Sub
		End If
		FBHzg1.mdlFormen.frmMäanFlächDialog.Close()
		' gAges is reset to 0 after each store, so Raumberechnung normally runs on every
		' completion.
		If gAges < 1 Then
			Raumberechnung()
		End If
		FBHzg1.mdlFormen.frmFussbodHzDialog.txtMäanFL.Text = Format(gAges, "##0.00#")
		FBHzg1.mdlFormen.frmFussbodHzDialog.txtMäanFL.Select(1, 0)
		FBHzg1.mdlFormen.frmFussbodHzDialog.txtAnbindm.Focus()

		gMäanA(CurrentIndex) = gAges
		gAges = 0
		RoomStepCount = RoomStepCount + 1
	End Sub

	Private Sub btnBreit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnBreit.Click
		If FBHzg1.mdlFormen.frmFussbodHzDialog.txtMäanFL.Text <> "" Then
			' Without text in the main dialog's area field, the earlier gMäanA and gLänge values
			' are used unchanged.
			gMäanA(CurrentIndex) = FBHzg1.mdlFormen.frmFussbodHzDialog.txtMäanFL.Text
			If IsNumeric(txtLänge.Text) And txtLänge.Text <> "" AndAlso CDbl(txtLänge.Text) > 0.1 AndAlso CDbl(txtLänge.Text) < 30.1 Then
				gLänge = txtLänge.Text
			Else
				MsgBox("Nur Zahlen zwischen 0,1 und 30 eingeben", MsgBoxStyle.Information, "Eingabeberichtigung")
				txtLänge.Focus()
				Exit Sub
			End If
		End If

		' Width is area over length, rounded to hundredths: area 12.5 and length 4 give 3.125, 313
		' after scaling, then 3.13.
		gBreite1 = gMäanA(CurrentIndex) / gLänge
		gBreite1 = CInt(gBreite1 * 100 + 0.5)
		txtBreite.Text = gBreite1 / 100
		btnFertig.Visible = True
	End Sub
End Class
