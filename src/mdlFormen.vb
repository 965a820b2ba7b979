''' <summary>
''' Holds one shared instance of each form and starts the program from Main. Main shows the splash
''' form, runs the key check and the start counter, and then runs the message loop on the splash
''' form, so closing that form ends the application.
''' </summary>
Module mdlFormen

  Public frmFbHzBetriebsanlDialog As New OperatingInstructionsForm
  Public frmFbHzBildDialog As New SplashForm
  Public frmFbHzKennungDialog As New frmFbHzKennung
  Public frmFbHzNutzerdatenDialog As New frmFbHzNutzerdaten
  Public frmFlächenBerechDialog As New frmFlächenBerech
  Public frmFussbodHzDialog As New frmFussbodHz
  Public frmWärmeDurchgangDialog As New frmWärmeDurchgang
  Public frmMäanFlächDialog As New FrmMäanFäch
  Public frmIsolierDialog As New frmIsolier
  Public frmVorlDialog As New frmVorl
  Public frmFbHzVerwaltenDialog As New frmFbHzVerwalten
  Public frmTeilFlDialog As New frmTeilFl
  Public frmMäanRohrDialog As New frmMäanRohr
  Public Sub Main()
    DateiNr = FreeFile()
    ' Shown first, so that the licence agreement opens above it.
    frmFbHzBildDialog.Show()
    AccessControl.Vergleich()
    Demolesen()
    Application.Run(frmFbHzBildDialog)
  End Sub

End Module
