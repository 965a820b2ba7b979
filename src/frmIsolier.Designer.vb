Partial Public Class frmIsolier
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
	Friend WithEvents cbIsolierung As System.Windows.Forms.ComboBox
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents NextButton As System.Windows.Forms.Button
	'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich
	'Sie kann mit dem Windows Form-Designer geändert werden.
	'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIsolier))
        Me.cbIsolierung = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NextButton = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'cbIsolierung
        '
        Me.cbIsolierung.Location = New System.Drawing.Point(88, 88)
        Me.cbIsolierung.Name = "cbIsolierung"
        Me.cbIsolierung.Size = New System.Drawing.Size(104, 21)
        Me.cbIsolierung.TabIndex = 2
        Me.cbIsolierung.Text = "Isolierung"
        Me.ToolTip1.SetToolTip(Me.cbIsolierung, "Liste der Isoliewerte des Gebäudes")
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(264, 56)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Krischer-Wert bei Gebäude-Isolierung "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NextButton
        '
        Me.NextButton.BackColor = System.Drawing.SystemColors.Control
        Me.NextButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NextButton.Location = New System.Drawing.Point(120, 136)
        Me.NextButton.Name = "NextButton"
        Me.NextButton.Size = New System.Drawing.Size(40, 35)
        Me.NextButton.TabIndex = 3
        Me.NextButton.Text = ">"
        Me.ToolTip1.SetToolTip(Me.NextButton, "Weiter, Fertig")
        Me.NextButton.UseVisualStyleBackColor = False
        '
        'frmIsolier
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(292, 205)
        Me.Controls.Add(Me.NextButton)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cbIsolierung)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmIsolier"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "zenmerix-p       Gebäudeisolierung"
        Me.ResumeLayout(False)

    End Sub
End Class
