<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmMäanRohr
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cbArmatur As System.Windows.Forms.ComboBox
    Friend WithEvents btnHydrauMäan As System.Windows.Forms.Button
    Friend WithEvents cbHeim As System.Windows.Forms.ComboBox
    Friend WithEvents cbNMG As System.Windows.Forms.ComboBox
    Friend WithEvents txtAnbindm As System.Windows.Forms.TextBox
    Friend WithEvents txtBog As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents txtVent As System.Windows.Forms.TextBox
    Friend WithEvents txtVerschr As System.Windows.Forms.TextBox

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMäanRohr))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtAnbindm = New System.Windows.Forms.TextBox
        Me.cbArmatur = New System.Windows.Forms.ComboBox
        Me.cbHeim = New System.Windows.Forms.ComboBox
        Me.cbNMG = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtVent = New System.Windows.Forms.TextBox
        Me.txtVerschr = New System.Windows.Forms.TextBox
        Me.txtBog = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.btnHydrauMäan = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(32, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(304, 40)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Druckverluste der Mäanderrohrleitungen"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(160, 23)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Länge der Anbindeleitung in m"
        '
        'txtAnbindm
        '
        Me.txtAnbindm.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnbindm.Location = New System.Drawing.Point(176, 64)
        Me.txtAnbindm.MaxLength = 6
        Me.txtAnbindm.Name = "txtAnbindm"
        Me.txtAnbindm.Size = New System.Drawing.Size(40, 21)
        Me.txtAnbindm.TabIndex = 2
        Me.txtAnbindm.Text = ""
        Me.txtAnbindm.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtAnbindm, "Eingabe der Anbindungsleitungslänge")
        '
        'cbArmatur
        '
        Me.cbArmatur.Location = New System.Drawing.Point(176, 128)
        Me.cbArmatur.Name = "cbArmatur"
        Me.cbArmatur.Size = New System.Drawing.Size(152, 21)
        Me.cbArmatur.TabIndex = 5
        Me.cbArmatur.Text = "            Fabrikat"
        Me.ToolTip1.SetToolTip(Me.cbArmatur, "Auswahl des Armaturenfabrikats")
        '
        'cbHeim
        '
        Me.cbHeim.Location = New System.Drawing.Point(176, 144)
        Me.cbHeim.Name = "cbHeim"
        Me.cbHeim.Size = New System.Drawing.Size(152, 21)
        Me.cbHeim.TabIndex = 6
        Me.cbHeim.Text = "            Heimeier"
        Me.cbHeim.Visible = False
        '
        'cbNMG
        '
        Me.cbNMG.Location = New System.Drawing.Point(176, 160)
        Me.cbNMG.Name = "cbNMG"
        Me.cbNMG.Size = New System.Drawing.Size(152, 21)
        Me.cbNMG.TabIndex = 7
        Me.cbNMG.Text = "              NMG"
        Me.cbNMG.Visible = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(200, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Armaturen"
        '
        'txtVent
        '
        Me.txtVent.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVent.Location = New System.Drawing.Point(120, 128)
        Me.txtVent.MaxLength = 3
        Me.txtVent.Name = "txtVent"
        Me.txtVent.Size = New System.Drawing.Size(40, 21)
        Me.txtVent.TabIndex = 11
        Me.txtVent.TabStop = False
        Me.txtVent.Text = ""
        Me.txtVent.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtVent, "Zeigt die Ven´tildimension an")
        '
        'txtVerschr
        '
        Me.txtVerschr.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVerschr.Location = New System.Drawing.Point(120, 144)
        Me.txtVerschr.MaxLength = 3
        Me.txtVerschr.Name = "txtVerschr"
        Me.txtVerschr.Size = New System.Drawing.Size(40, 21)
        Me.txtVerschr.TabIndex = 12
        Me.txtVerschr.TabStop = False
        Me.txtVerschr.Text = ""
        Me.txtVerschr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtVerschr, "Zeigt die Verschraubungsdimension an")
        '
        'txtBog
        '
        Me.txtBog.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBog.Location = New System.Drawing.Point(120, 160)
        Me.txtBog.MaxLength = 2
        Me.txtBog.Name = "txtBog"
        Me.txtBog.Size = New System.Drawing.Size(40, 21)
        Me.txtBog.TabIndex = 13
        Me.txtBog.Text = ""
        Me.txtBog.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtBog, "Eingabe der Bogenanzahl")
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(64, 128)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 16)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Ventil  DN"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 144)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 16)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Verschraubung  DN"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(40, 160)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 16)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Anzahl Bogen"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(64, 112)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 16)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Einbauten"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnHydrauMäan
        '
        Me.btnHydrauMäan.BackColor = System.Drawing.SystemColors.Control
        Me.btnHydrauMäan.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHydrauMäan.Location = New System.Drawing.Point(168, 208)
        Me.btnHydrauMäan.Name = "btnHydrauMäan"
        Me.btnHydrauMäan.Size = New System.Drawing.Size(40, 23)
        Me.btnHydrauMäan.TabIndex = 14
        Me.btnHydrauMäan.Text = ">"
        Me.ToolTip1.SetToolTip(Me.btnHydrauMäan, "aktiviert die Berechnung")
        '
        'frmMäanRohr
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(376, 253)
        Me.Controls.Add(Me.btnHydrauMäan)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtBog)
        Me.Controls.Add(Me.txtVerschr)
        Me.Controls.Add(Me.txtVent)
        Me.Controls.Add(Me.txtAnbindm)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cbNMG)
        Me.Controls.Add(Me.cbHeim)
        Me.Controls.Add(Me.cbArmatur)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMäanRohr"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "zenmerix-p             Mäander- Rohrleitung"
        Me.ResumeLayout(False)

    End Sub

End Class
