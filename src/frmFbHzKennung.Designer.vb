<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFbHzKennung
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

    'Wird vom Windows Form Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtTextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents btnEnde As System.Windows.Forms.Button
    Friend WithEvents btnEinverstand As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    'Hinweis: Die folgende Prozedur ist für den Windows Form Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmFbHzKennung))
        Me.txtTextBox1 = New System.Windows.Forms.TextBox
        Me.btnEnde = New System.Windows.Forms.Button
        Me.btnEinverstand = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'txtTextBox1
        '
        Me.txtTextBox1.AccessibleDescription = resources.GetString("txtTextBox1.AccessibleDescription")
        Me.txtTextBox1.AccessibleName = resources.GetString("txtTextBox1.AccessibleName")
        Me.txtTextBox1.Anchor = CType(resources.GetObject("txtTextBox1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.txtTextBox1.AutoSize = CType(resources.GetObject("txtTextBox1.AutoSize"), Boolean)
        Me.txtTextBox1.BackgroundImage = CType(resources.GetObject("txtTextBox1.BackgroundImage"), System.Drawing.Image)
        Me.txtTextBox1.Dock = CType(resources.GetObject("txtTextBox1.Dock"), System.Windows.Forms.DockStyle)
        Me.txtTextBox1.Enabled = CType(resources.GetObject("txtTextBox1.Enabled"), Boolean)
        Me.txtTextBox1.Font = CType(resources.GetObject("txtTextBox1.Font"), System.Drawing.Font)
        Me.txtTextBox1.ImeMode = CType(resources.GetObject("txtTextBox1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.txtTextBox1.Location = CType(resources.GetObject("txtTextBox1.Location"), System.Drawing.Point)
        Me.txtTextBox1.MaxLength = CType(resources.GetObject("txtTextBox1.MaxLength"), Integer)
        Me.txtTextBox1.Multiline = CType(resources.GetObject("txtTextBox1.Multiline"), Boolean)
        Me.txtTextBox1.Name = "txtTextBox1"
        Me.txtTextBox1.PasswordChar = CType(resources.GetObject("txtTextBox1.PasswordChar"), Char)
        Me.txtTextBox1.RightToLeft = CType(resources.GetObject("txtTextBox1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.txtTextBox1.ScrollBars = CType(resources.GetObject("txtTextBox1.ScrollBars"), System.Windows.Forms.ScrollBars)
        Me.txtTextBox1.Size = CType(resources.GetObject("txtTextBox1.Size"), System.Drawing.Size)
        Me.txtTextBox1.TabIndex = CType(resources.GetObject("txtTextBox1.TabIndex"), Integer)
        Me.txtTextBox1.Text = resources.GetString("txtTextBox1.Text")
        Me.txtTextBox1.TextAlign = CType(resources.GetObject("txtTextBox1.TextAlign"), System.Windows.Forms.HorizontalAlignment)
        Me.txtTextBox1.Visible = CType(resources.GetObject("txtTextBox1.Visible"), Boolean)
        Me.txtTextBox1.WordWrap = CType(resources.GetObject("txtTextBox1.WordWrap"), Boolean)
        '
        'btnEnde
        '
        Me.btnEnde.AccessibleDescription = resources.GetString("btnEnde.AccessibleDescription")
        Me.btnEnde.AccessibleName = resources.GetString("btnEnde.AccessibleName")
        Me.btnEnde.Anchor = CType(resources.GetObject("btnEnde.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnEnde.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnEnde.BackgroundImage = CType(resources.GetObject("btnEnde.BackgroundImage"), System.Drawing.Image)
        Me.btnEnde.Dock = CType(resources.GetObject("btnEnde.Dock"), System.Windows.Forms.DockStyle)
        Me.btnEnde.Enabled = CType(resources.GetObject("btnEnde.Enabled"), Boolean)
        Me.btnEnde.FlatStyle = CType(resources.GetObject("btnEnde.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnEnde.Font = CType(resources.GetObject("btnEnde.Font"), System.Drawing.Font)
        Me.btnEnde.Image = CType(resources.GetObject("btnEnde.Image"), System.Drawing.Image)
        Me.btnEnde.ImageAlign = CType(resources.GetObject("btnEnde.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnEnde.ImageIndex = CType(resources.GetObject("btnEnde.ImageIndex"), Integer)
        Me.btnEnde.ImeMode = CType(resources.GetObject("btnEnde.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnEnde.Location = CType(resources.GetObject("btnEnde.Location"), System.Drawing.Point)
        Me.btnEnde.Name = "btnEnde"
        Me.btnEnde.RightToLeft = CType(resources.GetObject("btnEnde.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnEnde.Size = CType(resources.GetObject("btnEnde.Size"), System.Drawing.Size)
        Me.btnEnde.TabIndex = CType(resources.GetObject("btnEnde.TabIndex"), Integer)
        Me.btnEnde.Text = resources.GetString("btnEnde.Text")
        Me.btnEnde.TextAlign = CType(resources.GetObject("btnEnde.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnEnde.Visible = CType(resources.GetObject("btnEnde.Visible"), Boolean)
        '
        'btnEinverstand
        '
        Me.btnEinverstand.AccessibleDescription = resources.GetString("btnEinverstand.AccessibleDescription")
        Me.btnEinverstand.AccessibleName = resources.GetString("btnEinverstand.AccessibleName")
        Me.btnEinverstand.Anchor = CType(resources.GetObject("btnEinverstand.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.btnEinverstand.BackColor = System.Drawing.SystemColors.ControlLight
        Me.btnEinverstand.BackgroundImage = CType(resources.GetObject("btnEinverstand.BackgroundImage"), System.Drawing.Image)
        Me.btnEinverstand.Dock = CType(resources.GetObject("btnEinverstand.Dock"), System.Windows.Forms.DockStyle)
        Me.btnEinverstand.Enabled = CType(resources.GetObject("btnEinverstand.Enabled"), Boolean)
        Me.btnEinverstand.FlatStyle = CType(resources.GetObject("btnEinverstand.FlatStyle"), System.Windows.Forms.FlatStyle)
        Me.btnEinverstand.Font = CType(resources.GetObject("btnEinverstand.Font"), System.Drawing.Font)
        Me.btnEinverstand.Image = CType(resources.GetObject("btnEinverstand.Image"), System.Drawing.Image)
        Me.btnEinverstand.ImageAlign = CType(resources.GetObject("btnEinverstand.ImageAlign"), System.Drawing.ContentAlignment)
        Me.btnEinverstand.ImageIndex = CType(resources.GetObject("btnEinverstand.ImageIndex"), Integer)
        Me.btnEinverstand.ImeMode = CType(resources.GetObject("btnEinverstand.ImeMode"), System.Windows.Forms.ImeMode)
        Me.btnEinverstand.Location = CType(resources.GetObject("btnEinverstand.Location"), System.Drawing.Point)
        Me.btnEinverstand.Name = "btnEinverstand"
        Me.btnEinverstand.RightToLeft = CType(resources.GetObject("btnEinverstand.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.btnEinverstand.Size = CType(resources.GetObject("btnEinverstand.Size"), System.Drawing.Size)
        Me.btnEinverstand.TabIndex = CType(resources.GetObject("btnEinverstand.TabIndex"), Integer)
        Me.btnEinverstand.Text = resources.GetString("btnEinverstand.Text")
        Me.btnEinverstand.TextAlign = CType(resources.GetObject("btnEinverstand.TextAlign"), System.Drawing.ContentAlignment)
        Me.btnEinverstand.Visible = CType(resources.GetObject("btnEinverstand.Visible"), Boolean)
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = resources.GetString("Label2.AccessibleDescription")
        Me.Label2.AccessibleName = resources.GetString("Label2.AccessibleName")
        Me.Label2.Anchor = CType(resources.GetObject("Label2.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = CType(resources.GetObject("Label2.AutoSize"), Boolean)
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label2.Dock = CType(resources.GetObject("Label2.Dock"), System.Windows.Forms.DockStyle)
        Me.Label2.Enabled = CType(resources.GetObject("Label2.Enabled"), Boolean)
        Me.Label2.Font = CType(resources.GetObject("Label2.Font"), System.Drawing.Font)
        Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
        Me.Label2.ImageAlign = CType(resources.GetObject("Label2.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label2.ImageIndex = CType(resources.GetObject("Label2.ImageIndex"), Integer)
        Me.Label2.ImeMode = CType(resources.GetObject("Label2.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.Point)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = CType(resources.GetObject("Label2.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label2.Size = CType(resources.GetObject("Label2.Size"), System.Drawing.Size)
        Me.Label2.TabIndex = CType(resources.GetObject("Label2.TabIndex"), Integer)
        Me.Label2.Text = resources.GetString("Label2.Text")
        Me.Label2.TextAlign = CType(resources.GetObject("Label2.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label2.Visible = CType(resources.GetObject("Label2.Visible"), Boolean)
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = resources.GetString("Label1.AccessibleDescription")
        Me.Label1.AccessibleName = resources.GetString("Label1.AccessibleName")
        Me.Label1.Anchor = CType(resources.GetObject("Label1.Anchor"), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = CType(resources.GetObject("Label1.AutoSize"), Boolean)
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label1.Dock = CType(resources.GetObject("Label1.Dock"), System.Windows.Forms.DockStyle)
        Me.Label1.Enabled = CType(resources.GetObject("Label1.Enabled"), Boolean)
        Me.Label1.Font = CType(resources.GetObject("Label1.Font"), System.Drawing.Font)
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.ImageAlign = CType(resources.GetObject("Label1.ImageAlign"), System.Drawing.ContentAlignment)
        Me.Label1.ImageIndex = CType(resources.GetObject("Label1.ImageIndex"), Integer)
        Me.Label1.ImeMode = CType(resources.GetObject("Label1.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.Point)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = CType(resources.GetObject("Label1.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.Label1.Size = CType(resources.GetObject("Label1.Size"), System.Drawing.Size)
        Me.Label1.TabIndex = CType(resources.GetObject("Label1.TabIndex"), Integer)
        Me.Label1.Text = resources.GetString("Label1.Text")
        Me.Label1.TextAlign = CType(resources.GetObject("Label1.TextAlign"), System.Drawing.ContentAlignment)
        Me.Label1.Visible = CType(resources.GetObject("Label1.Visible"), Boolean)
        '
        'frmFbHzKennung
        '
        Me.AccessibleDescription = resources.GetString("$this.AccessibleDescription")
        Me.AccessibleName = resources.GetString("$this.AccessibleName")
        Me.AutoScaleBaseSize = CType(resources.GetObject("$this.AutoScaleBaseSize"), System.Drawing.Size)
        Me.AutoScroll = CType(resources.GetObject("$this.AutoScroll"), Boolean)
        Me.AutoScrollMargin = CType(resources.GetObject("$this.AutoScrollMargin"), System.Drawing.Size)
        Me.AutoScrollMinSize = CType(resources.GetObject("$this.AutoScrollMinSize"), System.Drawing.Size)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = CType(resources.GetObject("$this.ClientSize"), System.Drawing.Size)
        Me.Controls.Add(Me.txtTextBox1)
        Me.Controls.Add(Me.btnEnde)
        Me.Controls.Add(Me.btnEinverstand)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Enabled = CType(resources.GetObject("$this.Enabled"), Boolean)
        Me.Font = CType(resources.GetObject("$this.Font"), System.Drawing.Font)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = CType(resources.GetObject("$this.ImeMode"), System.Windows.Forms.ImeMode)
        Me.Location = CType(resources.GetObject("$this.Location"), System.Drawing.Point)
        Me.MaximizeBox = False
        Me.MaximumSize = CType(resources.GetObject("$this.MaximumSize"), System.Drawing.Size)
        Me.MinimizeBox = False
        Me.MinimumSize = CType(resources.GetObject("$this.MinimumSize"), System.Drawing.Size)
        Me.Name = "frmFbHzKennung"
        Me.RightToLeft = CType(resources.GetObject("$this.RightToLeft"), System.Windows.Forms.RightToLeft)
        Me.StartPosition = CType(resources.GetObject("$this.StartPosition"), System.Windows.Forms.FormStartPosition)
        Me.Text = resources.GetString("$this.Text")
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub

End Class
