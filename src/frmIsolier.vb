Option Strict Off
Option Explicit On
Partial Public Class frmIsolier
	Public Sub New()
		MyBase.New()

		'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
		InitializeComponent()
	End Sub

    Private Sub frmIsolier_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Entry order must match the Case indices in IsoFest.
		With cbIsolierung.Items
			.Add("Sehrgut")
			.Add("Gut")
			.Add("Mittel")
			.Add("Schlecht")
			.Add("SehrSchlecht")
		End With
	End Sub

	Public Sub IsoFest()
		' With no selection the index is -1, no case matches and WallDValue keeps its previous
		' value.
		Select Case cbIsolierung.SelectedIndex
			Case 0
				cbIsolierung.Text = "Sehrgut"
				WallDValue = 0.3
				FBHzg1.mdlFormen.frmFussbodHzDialog.txtDwert.Text = CStr(0.3)
			Case 1
				cbIsolierung.Text = "Gut"
				WallDValue = 0.37
				FBHzg1.mdlFormen.frmFussbodHzDialog.txtDwert.Text = CStr(0.35)
			Case 2
				cbIsolierung.Text = "Mittel"
				WallDValue = 0.55
				FBHzg1.mdlFormen.frmFussbodHzDialog.txtDwert.Text = CStr(0.55)
			Case 3
				cbIsolierung.Text = "Schlecht"
				WallDValue = 1
				FBHzg1.mdlFormen.frmFussbodHzDialog.txtDwert.Text = CStr(1)
			Case 4
				cbIsolierung.Text = "Sehr Schlecht"
				WallDValue = 1.3
				FBHzg1.mdlFormen.frmFussbodHzDialog.txtDwert.Text = CStr(1.3)
		End Select
	End Sub
	Private Sub NextButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles NextButton.Click
		IsoFest()
		AltWallDValue = WallDValue
		' Replaces the text IsoFest wrote, so the field always shows WallDValue, e.g. 0.37 as
		' 0.37 and 1 as 1.0.
		FBHzg1.mdlFormen.frmFussbodHzDialog.txtDwert.Text = Format(WallDValue, "0.0##")
		' Locked against manual edits.
		FBHzg1.mdlFormen.frmFussbodHzDialog.txtDwert.Enabled = False
		FBHzg1.mdlFormen.frmIsolierDialog.Close()
	End Sub
End Class
