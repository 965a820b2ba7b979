Partial Public Class FrmMäanFäch
	Inherits System.Windows.Forms.Form

	'Das Formular überschreibt den Löschvorgang der Basisklasse, um Komponenten zu bereinigen.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Wird vom Windows Form-Designer benötigt.
	Private components As System.ComponentModel.IContainer
	Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
	Friend WithEvents btnFertig As System.Windows.Forms.Button
	Friend WithEvents txtBreite As System.Windows.Forms.TextBox
	Friend WithEvents txtLänge As System.Windows.Forms.TextBox
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
	Friend WithEvents btnBreit As System.Windows.Forms.Button
	'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich
	'Sie kann mit dem Windows Form-Designer geändert werden.
	'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(FrmMäanFäch))
        Me.btnFertig = New System.Windows.Forms.Button()
        Me.txtBreite = New System.Windows.Forms.TextBox()
        Me.txtLänge = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnBreit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnFertig
        '
        Me.btnFertig.BackColor = System.Drawing.SystemColors.Control
        Me.btnFertig.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFertig.Location = New System.Drawing.Point(104, 232)
        Me.btnFertig.Name = "btnFertig"
        Me.btnFertig.Size = New System.Drawing.Size(32, 23)
        Me.btnFertig.TabIndex = 8
        Me.btnFertig.Text = ">"
        Me.ToolTip1.SetToolTip(Me.btnFertig, "Beendet die Flächeneingabe")
        Me.btnFertig.Visible = False
        '
        'txtBreite
        '
        Me.txtBreite.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBreite.Location = New System.Drawing.Point(144, 176)
        Me.txtBreite.MaxLength = 5
        Me.txtBreite.Name = "txtBreite"
        Me.txtBreite.Size = New System.Drawing.Size(48, 21)
        Me.txtBreite.TabIndex = 6
        Me.txtBreite.Text = ""
        Me.txtBreite.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtBreite, "Eingabe der Flächentiefe (Länge)")
        '
        'txtLänge
        '
        Me.txtLänge.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLänge.Location = New System.Drawing.Point(56, 176)
        Me.txtLänge.MaxLength = 5
        Me.txtLänge.Name = "txtLänge"
        Me.txtLänge.Size = New System.Drawing.Size(48, 21)
        Me.txtLänge.TabIndex = 4
        Me.txtLänge.Text = ""
        Me.txtLänge.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtLänge, "Eingabe Breite der Flche")
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(48, 120)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(168, 32)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Geben Sie Tiefe und Breite der Flächen in Meter ein"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(144, 160)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Tiefe (m_m)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(56, 160)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Breite (m_m)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(56, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(152, 104)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 8
        Me.PictureBox1.TabStop = False
        '
        'btnBreit
        '
        Me.btnBreit.BackColor = System.Drawing.SystemColors.Control
        Me.btnBreit.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBreit.Location = New System.Drawing.Point(112, 176)
        Me.btnBreit.Name = "btnBreit"
        Me.btnBreit.Size = New System.Drawing.Size(24, 23)
        Me.btnBreit.TabIndex = 5
        Me.btnBreit.Text = ">"
        '
        'FrmMäanFäch
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(264, 293)
        Me.Controls.Add(Me.btnBreit)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btnFertig)
        Me.Controls.Add(Me.txtBreite)
        Me.Controls.Add(Me.txtLänge)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmMäanFäch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "zenmerix-p        Mäanderfläche"
        Me.ResumeLayout(False)

    End Sub
End Class
