''' <summary>
''' The operating instructions (frmFbHzBetriebsanlDialog), opened by the start window's btnLesen.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OperatingInstructionsForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Read-only, multiline and docked to fill the window, so the numbered steps scroll vertically.
    ''' </summary>
    Friend WithEvents txtAnleitung As System.Windows.Forms.TextBox

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.txtAnleitung = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'txtAnleitung
        '
        Me.txtAnleitung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtAnleitung.Font = New System.Drawing.Font("Courier New", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnleitung.Multiline = True
        Me.txtAnleitung.Name = "txtAnleitung"
        Me.txtAnleitung.ReadOnly = True
        Me.txtAnleitung.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAnleitung.Text = "Betriebsanleitung" & vbCrLf & vbCrLf & _
            "1. Projektdaten: Projekt-Nr., Bearbeiter, Datum, Kunde und Bauvorhaben eingeben, weiter mit >." & vbCrLf & _
            "2. Gebäudedaten: Aussen- und Vorlauftemperatur, Rohrart, Aussendurchmesser und Wandstärke des Rohres eingeben, weiter mit >." & vbCrLf & _
            "3. Räume: Raumnummer, Verwendung, Temperaturen, Fläche, Wärmebedarf, Mäanderfläche und D-Wert eingeben, weiter mit >. " & _
            "Estrich, Deckenaufbau und Belag wählen; die Rohrabstände werden berechnet. " & _
            "Armaturen, Anbindeleitung und Bögen eingeben, mit > wird die Hydraulik berechnet. " & _
            "Bei mehr als 100 mb Druckverlust kann die Fläche in Teilflächen aufgeteilt werden." & vbCrLf & _
            "   Nächster Raum: mit gleichem Deckenaufbau (Ja) oder neuem (Nein)." & vbCrLf & _
            "4. Zusammenstellung: summiert alle Räume und listet die Materialien." & vbCrLf & _
            "5. Datei - Speichern unter: speichert den Bericht und die Berechnungsdaten; Öffnen im Projektfenster liest sie wieder ein." & vbCrLf & _
            "6. Datei - Seite einrichten, dann Drucken: druckt den Bericht."
        '
        'OperatingInstructionsForm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(560, 400)
        Me.Controls.Add(Me.txtAnleitung)
        Me.Name = "OperatingInstructionsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Betriebsanleitung"
        Me.ResumeLayout(False)

    End Sub

End Class
