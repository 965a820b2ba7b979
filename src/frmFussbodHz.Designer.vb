Partial Class frmFussbodHz
    Inherits System.Windows.Forms.Form

#Region " Vom Windows Form Designer generierter Code "
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtLfNr As System.Windows.Forms.TextBox
    Friend WithEvents txtRaumNr As System.Windows.Forms.TextBox
    Friend WithEvents txtRaumVerwend As System.Windows.Forms.TextBox
    Friend WithEvents txtdInn As System.Windows.Forms.TextBox
    Friend WithEvents txtdUnt As System.Windows.Forms.TextBox
    Friend WithEvents txtRaumFläche As System.Windows.Forms.TextBox
    Friend WithEvents txtdAussen As System.Windows.Forms.TextBox
    Friend WithEvents txtRWärmebed As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtdVorlauf As System.Windows.Forms.TextBox
    Friend WithEvents txtWst As System.Windows.Forms.TextBox
    Friend WithEvents btnGebäude As System.Windows.Forms.Button
    Friend WithEvents txtMäanFL As System.Windows.Forms.TextBox
    Friend WithEvents txtdm As System.Windows.Forms.TextBox
    Friend WithEvents txtDwert As System.Windows.Forms.TextBox
    Friend WithEvents txtRaFb As System.Windows.Forms.TextBox
    Friend WithEvents txtRaMäan As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtBog As System.Windows.Forms.TextBox
    Friend WithEvents txtAnbindm As System.Windows.Forms.TextBox
    Friend WithEvents cbArmatur As System.Windows.Forms.ComboBox
    Friend WithEvents txtVent As System.Windows.Forms.TextBox
    Friend WithEvents txtVerschr As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cbHeim As System.Windows.Forms.ComboBox
    Friend WithEvents cbNMG As System.Windows.Forms.ComboBox
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents mnuFileItem As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSaveItem As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExitItem As System.Windows.Forms.MenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnFbHz As System.Windows.Forms.Button
    Friend WithEvents btnHydraul As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtFläche2 As System.Windows.Forms.TextBox
    Friend WithEvents btnFlächen As System.Windows.Forms.Button
    Friend WithEvents btnFertig As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents btnDeAufbau As System.Windows.Forms.Button
    Friend WithEvents btnNächsterRaum As System.Windows.Forms.Button
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtRestFl As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnZusamstell As System.Windows.Forms.Button
    Friend WithEvents mnuDruckenItem As System.Windows.Forms.MenuItem
    Friend WithEvents mnuEinrichtItem As System.Windows.Forms.MenuItem
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PrintPreviewDialog2 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents txtRichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents rbtnBPPPRohr As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnCuRohr As System.Windows.Forms.RadioButton
    Friend WithEvents rbtnKstRohr As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    'Das System.Windows.Forms.Form überschreibt den Löschvorgang, um die 
    'Komponentenliste zu bereinigen.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFussbodHz))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtLfNr = New System.Windows.Forms.TextBox
        Me.txtRaumNr = New System.Windows.Forms.TextBox
        Me.txtRaumVerwend = New System.Windows.Forms.TextBox
        Me.txtdInn = New System.Windows.Forms.TextBox
        Me.txtdUnt = New System.Windows.Forms.TextBox
        Me.txtRaumFläche = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtdAussen = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtdVorlauf = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtdm = New System.Windows.Forms.TextBox
        Me.txtWst = New System.Windows.Forms.TextBox
        Me.btnGebäude = New System.Windows.Forms.Button
        Me.txtRWärmebed = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtMäanFL = New System.Windows.Forms.TextBox
        Me.txtDwert = New System.Windows.Forms.TextBox
        Me.txtRaFb = New System.Windows.Forms.TextBox
        Me.txtRaMäan = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtVent = New System.Windows.Forms.TextBox
        Me.txtVerschr = New System.Windows.Forms.TextBox
        Me.txtBog = New System.Windows.Forms.TextBox
        Me.txtAnbindm = New System.Windows.Forms.TextBox
        Me.cbArmatur = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.cbHeim = New System.Windows.Forms.ComboBox
        Me.cbNMG = New System.Windows.Forms.ComboBox
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuFileItem = New System.Windows.Forms.MenuItem
        Me.mnuSaveItem = New System.Windows.Forms.MenuItem
        Me.mnuEinrichtItem = New System.Windows.Forms.MenuItem
        Me.mnuDruckenItem = New System.Windows.Forms.MenuItem
        Me.mnuExitItem = New System.Windows.Forms.MenuItem
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnFlächen = New System.Windows.Forms.Button
        Me.btnHydraul = New System.Windows.Forms.Button
        Me.txtFläche2 = New System.Windows.Forms.TextBox
        Me.btnFbHz = New System.Windows.Forms.Button
        Me.btnFertig = New System.Windows.Forms.Button
        Me.btnDeAufbau = New System.Windows.Forms.Button
        Me.btnNächsterRaum = New System.Windows.Forms.Button
        Me.txtRestFl = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.btnZusamstell = New System.Windows.Forms.Button
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog
        Me.PrintPreviewDialog2 = New System.Windows.Forms.PrintPreviewDialog
        Me.txtRichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.rbtnBPPPRohr = New System.Windows.Forms.RadioButton
        Me.rbtnCuRohr = New System.Windows.Forms.RadioButton
        Me.rbtnKstRohr = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(255, Byte), CType(255, Byte))
        Me.Label1.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(384, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(430, 24)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Berechnung der Fussbodenheizung"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(82, 184)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(640, 16)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Lf  Raum               Temp. Temp. Fläche  Wärme-  Fläche  Krisch-Rohr " & _
            " Rohr"
        '
        'txtLfNr
        '
        Me.txtLfNr.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLfNr.Location = New System.Drawing.Point(73, 240)
        Me.txtLfNr.MaxLength = 2
        Me.txtLfNr.Name = "txtLfNr"
        Me.txtLfNr.Size = New System.Drawing.Size(37, 21)
        Me.txtLfNr.TabIndex = 21
        Me.txtLfNr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtLfNr, "Laufende Numeer der Räume")
        '
        'txtRaumNr
        '
        Me.txtRaumNr.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRaumNr.Location = New System.Drawing.Point(110, 240)
        Me.txtRaumNr.MaxLength = 5
        Me.txtRaumNr.Name = "txtRaumNr"
        Me.txtRaumNr.Size = New System.Drawing.Size(45, 21)
        Me.txtRaumNr.TabIndex = 22
        Me.txtRaumNr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtRaumNr, "Eingabe Raumnummer 5 Stellen")
        '
        'txtRaumVerwend
        '
        Me.txtRaumVerwend.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRaumVerwend.Location = New System.Drawing.Point(155, 240)
        Me.txtRaumVerwend.MaxLength = 20
        Me.txtRaumVerwend.Name = "txtRaumVerwend"
        Me.txtRaumVerwend.Size = New System.Drawing.Size(110, 21)
        Me.txtRaumVerwend.TabIndex = 23
        Me.txtRaumVerwend.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtRaumVerwend, "Eingabe Raumverwendung")
        '
        'txtdInn
        '
        Me.txtdInn.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdInn.Location = New System.Drawing.Point(265, 240)
        Me.txtdInn.MaxLength = 3
        Me.txtdInn.Name = "txtdInn"
        Me.txtdInn.Size = New System.Drawing.Size(46, 21)
        Me.txtdInn.TabIndex = 24
        Me.txtdInn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtdInn, "Eingabe Raumtemperatur")
        '
        'txtdUnt
        '
        Me.txtdUnt.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdUnt.Location = New System.Drawing.Point(311, 240)
        Me.txtdUnt.MaxLength = 3
        Me.txtdUnt.Name = "txtdUnt"
        Me.txtdUnt.Size = New System.Drawing.Size(46, 21)
        Me.txtdUnt.TabIndex = 25
        Me.txtdUnt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtdUnt, "Eingabe Temperatur unter Decke")
        '
        'txtRaumFläche
        '
        Me.txtRaumFläche.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRaumFläche.Location = New System.Drawing.Point(357, 240)
        Me.txtRaumFläche.MaxLength = 6
        Me.txtRaumFläche.Name = "txtRaumFläche"
        Me.txtRaumFläche.Size = New System.Drawing.Size(64, 21)
        Me.txtRaumFläche.TabIndex = 26
        Me.txtRaumFläche.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtRaumFläche, "Eingabe Raumfläche")
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(329, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 16)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Aussen"
        '
        'txtdAussen
        '
        Me.txtdAussen.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdAussen.Location = New System.Drawing.Point(402, 72)
        Me.txtdAussen.MaxLength = 3
        Me.txtdAussen.Name = "txtdAussen"
        Me.txtdAussen.Size = New System.Drawing.Size(46, 21)
        Me.txtdAussen.TabIndex = 1
        Me.txtdAussen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtdAussen, "Temperatureingabe Aussen")
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(320, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(146, 16)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Temperaturen  °C"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(329, 96)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 16)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "Vorlauf"
        '
        'txtdVorlauf
        '
        Me.txtdVorlauf.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdVorlauf.Location = New System.Drawing.Point(402, 96)
        Me.txtdVorlauf.MaxLength = 2
        Me.txtdVorlauf.Name = "txtdVorlauf"
        Me.txtdVorlauf.Size = New System.Drawing.Size(46, 21)
        Me.txtdVorlauf.TabIndex = 6
        Me.txtdVorlauf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtdVorlauf, "Temperatureingabe Vorlauf")
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(814, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(146, 16)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "Rohr Durchmesser"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(814, 72)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 16)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "Aussen"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(795, 96)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(92, 16)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "Wandstärke"
        '
        'txtdm
        '
        Me.txtdm.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdm.Location = New System.Drawing.Point(896, 72)
        Me.txtdm.MaxLength = 3
        Me.txtdm.Name = "txtdm"
        Me.txtdm.Size = New System.Drawing.Size(46, 21)
        Me.txtdm.TabIndex = 14
        Me.txtdm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtdm, "Eingabe Rohrdurchmesser Aussen")
        '
        'txtWst
        '
        Me.txtWst.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWst.Location = New System.Drawing.Point(896, 96)
        Me.txtWst.MaxLength = 3
        Me.txtWst.Name = "txtWst"
        Me.txtWst.Size = New System.Drawing.Size(46, 21)
        Me.txtWst.TabIndex = 15
        Me.txtWst.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtWst, "Eingabe Rohr-Wandstärke")
        '
        'btnGebäude
        '
        Me.btnGebäude.BackColor = System.Drawing.SystemColors.Control
        Me.btnGebäude.Font = New System.Drawing.Font("Courier New", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGebäude.Location = New System.Drawing.Point(991, 96)
        Me.btnGebäude.Name = "btnGebäude"
        Me.btnGebäude.Size = New System.Drawing.Size(37, 33)
        Me.btnGebäude.TabIndex = 16
        Me.btnGebäude.Text = ">"
        Me.ToolTip1.SetToolTip(Me.btnGebäude, "Bestätigung Eingabe Fertig")
        Me.btnGebäude.UseVisualStyleBackColor = False
        '
        'txtRWärmebed
        '
        Me.txtRWärmebed.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRWärmebed.Location = New System.Drawing.Point(421, 240)
        Me.txtRWärmebed.MaxLength = 6
        Me.txtRWärmebed.Name = "txtRWärmebed"
        Me.txtRWärmebed.Size = New System.Drawing.Size(64, 21)
        Me.txtRWärmebed.TabIndex = 27
        Me.txtRWärmebed.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtRWärmebed, "Eingabe Wärmebedarf")
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(82, 200)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(649, 16)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "Nr   Nr     Verwendung    Inn   Unter         bedarf   Mäander  wert   abst." & _
            "  abst."
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(64, 216)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(649, 16)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "                             °C   °C      m²       W         m²      D" & _
            "    mm     mm"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(37, 150)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(1088, 10)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "______________________________________________________________________________________________________________________________________               "
        '
        'txtMäanFL
        '
        Me.txtMäanFL.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMäanFL.Location = New System.Drawing.Point(485, 240)
        Me.txtMäanFL.MaxLength = 5
        Me.txtMäanFL.Name = "txtMäanFL"
        Me.txtMäanFL.Size = New System.Drawing.Size(64, 21)
        Me.txtMäanFL.TabIndex = 28
        Me.txtMäanFL.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtMäanFL, "Eingabe MäanderFläche")
        '
        'txtDwert
        '
        Me.txtDwert.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDwert.Location = New System.Drawing.Point(549, 240)
        Me.txtDwert.Name = "txtDwert"
        Me.txtDwert.Size = New System.Drawing.Size(54, 21)
        Me.txtDwert.TabIndex = 29
        Me.txtDwert.TabStop = False
        Me.txtDwert.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtDwert, "Eingabe Krischerwert")
        '
        'txtRaFb
        '
        Me.txtRaFb.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRaFb.Location = New System.Drawing.Point(603, 240)
        Me.txtRaFb.Name = "txtRaFb"
        Me.txtRaFb.Size = New System.Drawing.Size(55, 21)
        Me.txtRaFb.TabIndex = 30
        Me.txtRaFb.TabStop = False
        Me.txtRaFb.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtRaFb, "Anzeige Rohrabstand Spirale")
        '
        'txtRaMäan
        '
        Me.txtRaMäan.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRaMäan.Location = New System.Drawing.Point(658, 240)
        Me.txtRaMäan.Name = "txtRaMäan"
        Me.txtRaMäan.Size = New System.Drawing.Size(55, 21)
        Me.txtRaMäan.TabIndex = 31
        Me.txtRaMäan.TabStop = False
        Me.txtRaMäan.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtRaMäan, "Anzeige Rohrabstand Mäander")
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(18, 352)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(275, 23)
        Me.Label4.TabIndex = 39
        Me.Label4.Text = "Zur Rohrleitung Spiralverlegung"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(9, 376)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(192, 16)
        Me.Label13.TabIndex = 40
        Me.Label13.Text = "Länge AnbindeLeitung m"
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(9, 424)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(146, 16)
        Me.Label14.TabIndex = 44
        Me.Label14.Text = "Ventil DN "
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(64, 408)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(165, 16)
        Me.Label15.TabIndex = 42
        Me.Label15.Text = "Einbauten"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(0, 440)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(155, 16)
        Me.Label17.TabIndex = 45
        Me.Label17.Text = "Verschraubung DN "
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(18, 456)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(137, 16)
        Me.Label19.TabIndex = 46
        Me.Label19.Text = "Bogen Anzahl"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtVent
        '
        Me.txtVent.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVent.Location = New System.Drawing.Point(165, 424)
        Me.txtVent.Name = "txtVent"
        Me.txtVent.Size = New System.Drawing.Size(36, 21)
        Me.txtVent.TabIndex = 50
        Me.txtVent.TabStop = False
        Me.txtVent.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtVent, "Zeigt die ausgewählte Ventildimension an")
        '
        'txtVerschr
        '
        Me.txtVerschr.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVerschr.Location = New System.Drawing.Point(165, 440)
        Me.txtVerschr.Name = "txtVerschr"
        Me.txtVerschr.Size = New System.Drawing.Size(36, 21)
        Me.txtVerschr.TabIndex = 51
        Me.txtVerschr.TabStop = False
        Me.txtVerschr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtVerschr, "Zeigt die ausgewählte Verschraugungsdimension an")
        '
        'txtBog
        '
        Me.txtBog.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBog.Location = New System.Drawing.Point(165, 456)
        Me.txtBog.Name = "txtBog"
        Me.txtBog.Size = New System.Drawing.Size(36, 21)
        Me.txtBog.TabIndex = 52
        Me.txtBog.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtBog, "Eingabe Bogen-Anzahl")
        '
        'txtAnbindm
        '
        Me.txtAnbindm.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnbindm.Location = New System.Drawing.Point(201, 376)
        Me.txtAnbindm.Name = "txtAnbindm"
        Me.txtAnbindm.Size = New System.Drawing.Size(55, 21)
        Me.txtAnbindm.TabIndex = 41
        Me.txtAnbindm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtAnbindm, "Eingabe der Anbindeleitungslänge")
        '
        'cbArmatur
        '
        Me.cbArmatur.Location = New System.Drawing.Point(210, 424)
        Me.cbArmatur.Name = "cbArmatur"
        Me.cbArmatur.Size = New System.Drawing.Size(165, 23)
        Me.cbArmatur.TabIndex = 48
        Me.cbArmatur.Text = "    Fabrikat"
        Me.ToolTip1.SetToolTip(Me.cbArmatur, "Auswahl Armaturenfabrikt")
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(219, 408)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(128, 16)
        Me.Label16.TabIndex = 47
        Me.Label16.Text = "Armaturen"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cbHeim
        '
        Me.cbHeim.Location = New System.Drawing.Point(210, 448)
        Me.cbHeim.Name = "cbHeim"
        Me.cbHeim.Size = New System.Drawing.Size(165, 23)
        Me.cbHeim.TabIndex = 49
        Me.cbHeim.Text = "    Heimeier"
        Me.cbHeim.Visible = False
        '
        'cbNMG
        '
        Me.cbNMG.Location = New System.Drawing.Point(210, 472)
        Me.cbNMG.Name = "cbNMG"
        Me.cbNMG.Size = New System.Drawing.Size(165, 23)
        Me.cbNMG.TabIndex = 47
        Me.cbNMG.Text = "      NMG"
        Me.cbNMG.Visible = False
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFileItem})
        '
        'mnuFileItem
        '
        Me.mnuFileItem.Index = 0
        Me.mnuFileItem.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSaveItem, Me.mnuEinrichtItem, Me.mnuDruckenItem, Me.mnuExitItem})
        Me.mnuFileItem.Text = "&Datei"
        '
        'mnuSaveItem
        '
        Me.mnuSaveItem.Index = 0
        Me.mnuSaveItem.Text = "&Speichern unter"
        '
        'mnuEinrichtItem
        '
        Me.mnuEinrichtItem.DefaultItem = True
        Me.mnuEinrichtItem.Index = 1
        Me.mnuEinrichtItem.Text = "Seite &einrichten"
        '
        'mnuDruckenItem
        '
        Me.mnuDruckenItem.Enabled = False
        Me.mnuDruckenItem.Index = 2
        Me.mnuDruckenItem.Text = "&Drucken"
        '
        'mnuExitItem
        '
        Me.mnuExitItem.Index = 3
        Me.mnuExitItem.Text = "Be&enden"
        '
        'btnFlächen
        '
        Me.btnFlächen.BackColor = System.Drawing.SystemColors.Control
        Me.btnFlächen.Font = New System.Drawing.Font("Courier New", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFlächen.Location = New System.Drawing.Point(149, 315)
        Me.btnFlächen.Name = "btnFlächen"
        Me.btnFlächen.Size = New System.Drawing.Size(28, 29)
        Me.btnFlächen.TabIndex = 37
        Me.btnFlächen.Text = "+"
        Me.btnFlächen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.btnFlächen, "Bestätigung Eingabe nächste Teilfläche 4 Teilflächen sind möglich")
        Me.btnFlächen.UseVisualStyleBackColor = False
        Me.btnFlächen.Visible = False
        '
        'btnHydraul
        '
        Me.btnHydraul.BackColor = System.Drawing.SystemColors.Control
        Me.btnHydraul.Font = New System.Drawing.Font("Courier New", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHydraul.Location = New System.Drawing.Point(421, 442)
        Me.btnHydraul.Name = "btnHydraul"
        Me.btnHydraul.Size = New System.Drawing.Size(36, 29)
        Me.btnHydraul.TabIndex = 53
        Me.btnHydraul.Text = ">"
        Me.ToolTip1.SetToolTip(Me.btnHydraul, "aktiviert die Berechnung")
        Me.btnHydraul.UseVisualStyleBackColor = False
        Me.btnHydraul.Visible = False
        '
        'txtFläche2
        '
        Me.txtFläche2.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFläche2.Location = New System.Drawing.Point(73, 320)
        Me.txtFläche2.MaxLength = 6
        Me.txtFläche2.Name = "txtFläche2"
        Me.txtFläche2.Size = New System.Drawing.Size(55, 21)
        Me.txtFläche2.TabIndex = 36
        Me.txtFläche2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtFläche2, "Eingabe Flächenaufteilung  4 Teilflächen möglich")
        Me.txtFläche2.Visible = False
        '
        'btnFbHz
        '
        Me.btnFbHz.BackColor = System.Drawing.SystemColors.Control
        Me.btnFbHz.Font = New System.Drawing.Font("Courier New", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFbHz.Location = New System.Drawing.Point(805, 240)
        Me.btnFbHz.Name = "btnFbHz"
        Me.btnFbHz.Size = New System.Drawing.Size(36, 34)
        Me.btnFbHz.TabIndex = 32
        Me.btnFbHz.Text = ">"
        Me.ToolTip1.SetToolTip(Me.btnFbHz, "Bestätigung Eingabe Fertig")
        Me.btnFbHz.UseVisualStyleBackColor = False
        Me.btnFbHz.Visible = False
        '
        'btnFertig
        '
        Me.btnFertig.BackColor = System.Drawing.SystemColors.Control
        Me.btnFertig.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFertig.Location = New System.Drawing.Point(366, 512)
        Me.btnFertig.Name = "btnFertig"
        Me.btnFertig.Size = New System.Drawing.Size(82, 43)
        Me.btnFertig.TabIndex = 54
        Me.btnFertig.Text = "Nächster Raum"
        Me.ToolTip1.SetToolTip(Me.btnFertig, "Ruft nächsten Raum auf")
        Me.btnFertig.UseVisualStyleBackColor = False
        Me.btnFertig.Visible = False
        '
        'btnDeAufbau
        '
        Me.btnDeAufbau.BackColor = System.Drawing.SystemColors.Control
        Me.btnDeAufbau.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeAufbau.Location = New System.Drawing.Point(311, 593)
        Me.btnDeAufbau.Name = "btnDeAufbau"
        Me.btnDeAufbau.Size = New System.Drawing.Size(55, 23)
        Me.btnDeAufbau.TabIndex = 56
        Me.btnDeAufbau.Text = "Ja"
        Me.ToolTip1.SetToolTip(Me.btnDeAufbau, "Auswahl der Deckenvorgaben")
        Me.btnDeAufbau.UseVisualStyleBackColor = False
        Me.btnDeAufbau.Visible = False
        '
        'btnNächsterRaum
        '
        Me.btnNächsterRaum.BackColor = System.Drawing.SystemColors.Control
        Me.btnNächsterRaum.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNächsterRaum.Location = New System.Drawing.Point(411, 593)
        Me.btnNächsterRaum.Name = "btnNächsterRaum"
        Me.btnNächsterRaum.Size = New System.Drawing.Size(64, 23)
        Me.btnNächsterRaum.TabIndex = 57
        Me.btnNächsterRaum.Text = "Nein"
        Me.ToolTip1.SetToolTip(Me.btnNächsterRaum, "Auswahl der Deckenvorgaben")
        Me.btnNächsterRaum.UseVisualStyleBackColor = False
        Me.btnNächsterRaum.Visible = False
        '
        'txtRestFl
        '
        Me.txtRestFl.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRestFl.Location = New System.Drawing.Point(192, 320)
        Me.txtRestFl.MaxLength = 6
        Me.txtRestFl.Name = "txtRestFl"
        Me.txtRestFl.Size = New System.Drawing.Size(55, 21)
        Me.txtRestFl.TabIndex = 38
        Me.txtRestFl.TabStop = False
        Me.ToolTip1.SetToolTip(Me.txtRestFl, "Zeigt Restfläche an")
        Me.txtRestFl.Visible = False
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(73, 272)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(183, 32)
        Me.Label18.TabIndex = 33
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label18.Visible = False
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(283, 558)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(202, 32)
        Me.Label20.TabIndex = 55
        Me.Label20.Text = "Hat nächster Raum gleichen Deckenaufbau"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label20.Visible = False
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.FileName = "doc1"
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(73, 304)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(55, 16)
        Me.Label21.TabIndex = 34
        Me.Label21.Text = "Teil"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label21.Visible = False
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(183, 304)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(64, 16)
        Me.Label22.TabIndex = 35
        Me.Label22.Text = "Rest"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label22.Visible = False
        '
        'btnZusamstell
        '
        Me.btnZusamstell.BackColor = System.Drawing.SystemColors.Control
        Me.btnZusamstell.Font = New System.Drawing.Font("Times New Roman", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnZusamstell.Location = New System.Drawing.Point(311, 644)
        Me.btnZusamstell.Name = "btnZusamstell"
        Me.btnZusamstell.Size = New System.Drawing.Size(164, 24)
        Me.btnZusamstell.TabIndex = 58
        Me.btnZusamstell.Text = "Zusammenstellung"
        Me.btnZusamstell.UseVisualStyleBackColor = False
        Me.btnZusamstell.Visible = False
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'PrintPreviewDialog2
        '
        Me.PrintPreviewDialog2.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog2.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog2.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog2.Enabled = True
        Me.PrintPreviewDialog2.Icon = CType(resources.GetObject("PrintPreviewDialog2.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog2.Name = "PrintPreviewDialog2"
        Me.PrintPreviewDialog2.Visible = False
        '
        'txtRichTextBox1
        '
        Me.txtRichTextBox1.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRichTextBox1.Location = New System.Drawing.Point(494, 296)
        Me.txtRichTextBox1.Name = "txtRichTextBox1"
        Me.txtRichTextBox1.ReadOnly = True
        Me.txtRichTextBox1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtRichTextBox1.Size = New System.Drawing.Size(621, 372)
        Me.txtRichTextBox1.TabIndex = 59
        Me.txtRichTextBox1.TabStop = False
        Me.txtRichTextBox1.Text = ""
        '
        'rbtnBPPPRohr
        '
        Me.rbtnBPPPRohr.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(255, Byte), CType(255, Byte))
        Me.rbtnBPPPRohr.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtnBPPPRohr.Location = New System.Drawing.Point(18, 24)
        Me.rbtnBPPPRohr.Name = "rbtnBPPPRohr"
        Me.rbtnBPPPRohr.Size = New System.Drawing.Size(128, 16)
        Me.rbtnBPPPRohr.TabIndex = 8
        Me.rbtnBPPPRohr.Text = "BP/PP- Rohr"
        Me.rbtnBPPPRohr.UseVisualStyleBackColor = False
        '
        'rbtnCuRohr
        '
        Me.rbtnCuRohr.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(255, Byte), CType(255, Byte))
        Me.rbtnCuRohr.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtnCuRohr.Location = New System.Drawing.Point(18, 72)
        Me.rbtnCuRohr.Name = "rbtnCuRohr"
        Me.rbtnCuRohr.Size = New System.Drawing.Size(128, 16)
        Me.rbtnCuRohr.TabIndex = 10
        Me.rbtnCuRohr.Text = "Kupferrohr"
        Me.rbtnCuRohr.UseVisualStyleBackColor = False
        '
        'rbtnKstRohr
        '
        Me.rbtnKstRohr.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(255, Byte), CType(255, Byte))
        Me.rbtnKstRohr.Checked = True
        Me.rbtnKstRohr.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtnKstRohr.Location = New System.Drawing.Point(18, 48)
        Me.rbtnKstRohr.Name = "rbtnKstRohr"
        Me.rbtnKstRohr.Size = New System.Drawing.Size(147, 16)
        Me.rbtnKstRohr.TabIndex = 9
        Me.rbtnKstRohr.TabStop = True
        Me.rbtnKstRohr.Text = "PE-X-Rohr"
        Me.rbtnKstRohr.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(255, Byte), CType(255, Byte))
        Me.GroupBox1.Controls.Add(Me.rbtnCuRohr)
        Me.GroupBox1.Controls.Add(Me.rbtnKstRohr)
        Me.GroupBox1.Controls.Add(Me.rbtnBPPPRohr)
        Me.GroupBox1.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(539, 48)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(205, 99)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Rohrart"
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(264, 320)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(56, 24)
        Me.Label23.TabIndex = 60
        '
        'frmFussbodHz
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(8, 14)
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(128, Byte), CType(255, Byte), CType(255, Byte))
        Me.ClientSize = New System.Drawing.Size(1161, 740)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.txtRichTextBox1)
        Me.Controls.Add(Me.btnZusamstell)
        Me.Controls.Add(Me.btnGebäude)
        Me.Controls.Add(Me.txtRestFl)
        Me.Controls.Add(Me.txtFläche2)
        Me.Controls.Add(Me.txtAnbindm)
        Me.Controls.Add(Me.txtBog)
        Me.Controls.Add(Me.txtVerschr)
        Me.Controls.Add(Me.txtVent)
        Me.Controls.Add(Me.txtRaMäan)
        Me.Controls.Add(Me.txtRaFb)
        Me.Controls.Add(Me.txtDwert)
        Me.Controls.Add(Me.txtMäanFL)
        Me.Controls.Add(Me.txtRWärmebed)
        Me.Controls.Add(Me.txtWst)
        Me.Controls.Add(Me.txtdm)
        Me.Controls.Add(Me.txtdVorlauf)
        Me.Controls.Add(Me.txtdAussen)
        Me.Controls.Add(Me.txtRaumFläche)
        Me.Controls.Add(Me.txtdUnt)
        Me.Controls.Add(Me.txtdInn)
        Me.Controls.Add(Me.txtRaumVerwend)
        Me.Controls.Add(Me.txtRaumNr)
        Me.Controls.Add(Me.txtLfNr)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.btnNächsterRaum)
        Me.Controls.Add(Me.btnDeAufbau)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.btnFertig)
        Me.Controls.Add(Me.btnFlächen)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.btnHydraul)
        Me.Controls.Add(Me.btnFbHz)
        Me.Controls.Add(Me.cbNMG)
        Me.Controls.Add(Me.cbHeim)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.cbArmatur)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.MinimizeBox = False
        Me.Name = "frmFussbodHz"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "  Fussbodheizung  Berechnung"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
