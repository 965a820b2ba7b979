<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFlächenBerech
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtLänge As System.Windows.Forms.TextBox
    Friend WithEvents txtBreite As System.Windows.Forms.TextBox
    Friend WithEvents btnNächsteFl As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnFertig As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    'Hinweis: Die folgende Prozedur wird vom Windows Form-Designer benötigt.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFlächenBerech))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtLänge = New System.Windows.Forms.TextBox()
        Me.txtBreite = New System.Windows.Forms.TextBox()
        Me.btnNächsteFl = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnFertig = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(63, 222)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Länge (m_m)"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(135, 222)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Breite (m_m)"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(47, 174)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(160, 40)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Geben Sie Länge und Breite der Flächen in Meter ein"
        '
        'txtLänge
        '
        Me.txtLänge.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLänge.Location = New System.Drawing.Point(63, 238)
        Me.txtLänge.MaxLength = 5
        Me.txtLänge.Name = "txtLänge"
        Me.txtLänge.Size = New System.Drawing.Size(40, 21)
        Me.txtLänge.TabIndex = 4
        Me.txtLänge.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtLänge, "Länge der Fläche ")
        '
        'txtBreite
        '
        Me.txtBreite.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBreite.Location = New System.Drawing.Point(135, 238)
        Me.txtBreite.MaxLength = 5
        Me.txtBreite.Name = "txtBreite"
        Me.txtBreite.Size = New System.Drawing.Size(40, 21)
        Me.txtBreite.TabIndex = 5
        Me.txtBreite.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtBreite, "Breite der Fläche")
        '
        'btnNächsteFl
        '
        Me.btnNächsteFl.BackColor = System.Drawing.SystemColors.Control
        Me.btnNächsteFl.Location = New System.Drawing.Point(71, 270)
        Me.btnNächsteFl.Name = "btnNächsteFl"
        Me.btnNächsteFl.Size = New System.Drawing.Size(96, 23)
        Me.btnNächsteFl.TabIndex = 6
        Me.btnNächsteFl.Text = "Nächste Fläche"
        Me.ToolTip1.SetToolTip(Me.btnNächsteFl, "Verwenden wenn gesantfläche aus teiflächenbesteht")
        Me.btnNächsteFl.UseVisualStyleBackColor = False
        '
        'btnFertig
        '
        Me.btnFertig.BackColor = System.Drawing.SystemColors.Control
        Me.btnFertig.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFertig.Location = New System.Drawing.Point(107, 310)
        Me.btnFertig.Name = "btnFertig"
        Me.btnFertig.Size = New System.Drawing.Size(28, 34)
        Me.btnFertig.TabIndex = 6
        Me.btnFertig.Text = ">"
        Me.ToolTip1.SetToolTip(Me.btnFertig, "Weiter, Fertig anklicken")
        Me.btnFertig.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(24, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(215, 163)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 7
        Me.PictureBox1.TabStop = False
        '
        'frmFlächenBerech
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(270, 357)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btnFertig)
        Me.Controls.Add(Me.btnNächsteFl)
        Me.Controls.Add(Me.txtBreite)
        Me.Controls.Add(Me.txtLänge)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFlächenBerech"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Flächenberechnen"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
