<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWärmeDurchgang
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cbFussboden As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbDecke As System.Windows.Forms.ComboBox
    Friend WithEvents btnFBAufbau As System.Windows.Forms.Button
    Friend WithEvents txtStärke As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnDeAddieren As System.Windows.Forms.Button
    Friend WithEvents btnDeAufbau As System.Windows.Forms.Button
    Friend WithEvents btnBelag As System.Windows.Forms.Button
    Friend WithEvents cbBelag As System.Windows.Forms.ComboBox
    Friend WithEvents btnWärmeWeiter As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnBelagAddieren As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWärmeDurchgang))
        Me.cbFussboden = New System.Windows.Forms.ComboBox
        Me.txtStärke = New System.Windows.Forms.TextBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cbDecke = New System.Windows.Forms.ComboBox
        Me.btnFBAufbau = New System.Windows.Forms.Button
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.btnDeAddieren = New System.Windows.Forms.Button
        Me.btnDeAufbau = New System.Windows.Forms.Button
        Me.cbBelag = New System.Windows.Forms.ComboBox
        Me.btnBelag = New System.Windows.Forms.Button
        Me.btnWärmeWeiter = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnBelagAddieren = New System.Windows.Forms.Button
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cbFussboden
        '
        Me.cbFussboden.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbFussboden.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cbFussboden.Location = New System.Drawing.Point(24, 256)
        Me.cbFussboden.Name = "cbFussboden"
        Me.cbFussboden.Size = New System.Drawing.Size(193, 21)
        Me.cbFussboden.TabIndex = 3
        Me.cbFussboden.Text = "Fussboden Rohr -> Oberbelag   "
        '
        'txtStärke
        '
        Me.txtStärke.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStärke.Location = New System.Drawing.Point(264, 256)
        Me.txtStärke.MaxLength = 7
        Me.txtStärke.Name = "txtStärke"
        Me.txtStärke.Size = New System.Drawing.Size(40, 21)
        Me.txtStärke.TabIndex = 6
        Me.txtStärke.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txtStärke, "Stärke des Decken bzw Fussbodenmaterials in mm  ")
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(56, 38)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(309, 178)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(24, 240)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(192, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Decken u.Fussbodenaufbau  "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(248, 232)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 24)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Stärke/Dicke   in mm"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cbDecke
        '
        Me.cbDecke.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbDecke.Location = New System.Drawing.Point(24, 291)
        Me.cbDecke.Name = "cbDecke"
        Me.cbDecke.Size = New System.Drawing.Size(193, 21)
        Me.cbDecke.TabIndex = 4
        Me.cbDecke.Text = "Decke  Rohr -> UK-Putz"
        Me.cbDecke.Visible = False
        '
        'btnFBAufbau
        '
        Me.btnFBAufbau.BackColor = System.Drawing.SystemColors.Control
        Me.btnFBAufbau.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFBAufbau.Location = New System.Drawing.Point(360, 256)
        Me.btnFBAufbau.Name = "btnFBAufbau"
        Me.btnFBAufbau.Size = New System.Drawing.Size(40, 16)
        Me.btnFBAufbau.TabIndex = 9
        Me.btnFBAufbau.Text = ">"
        Me.ToolTip1.SetToolTip(Me.btnFBAufbau, "Beendet die Berechnung der Widerstandswerte Estrich")
        Me.btnFBAufbau.UseVisualStyleBackColor = False
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(48, 384)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(328, 152)
        Me.TextBox1.TabIndex = 16
        Me.TextBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(48, 336)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(320, 16)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "  Material           Wärme          Stärke             Wärme "
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(56, 352)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(312, 16)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "                                   leitfähig                                  widerst."
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(48, 368)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(319, 16)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "              Fb/De             W/mK             mm                  m²K/W"
        '
        'btnDeAddieren
        '
        Me.btnDeAddieren.BackColor = System.Drawing.SystemColors.Control
        Me.btnDeAddieren.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeAddieren.Location = New System.Drawing.Point(322, 292)
        Me.btnDeAddieren.Name = "btnDeAddieren"
        Me.btnDeAddieren.Size = New System.Drawing.Size(24, 16)
        Me.btnDeAddieren.TabIndex = 10
        Me.btnDeAddieren.Text = "+"
        Me.ToolTip1.SetToolTip(Me.btnDeAddieren, "Addiert die Wärmewiderstandswerte unter dem Estrich")
        Me.btnDeAddieren.UseVisualStyleBackColor = False
        Me.btnDeAddieren.Visible = False
        '
        'btnDeAufbau
        '
        Me.btnDeAufbau.BackColor = System.Drawing.SystemColors.Control
        Me.btnDeAufbau.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeAufbau.Location = New System.Drawing.Point(361, 291)
        Me.btnDeAufbau.Name = "btnDeAufbau"
        Me.btnDeAufbau.Size = New System.Drawing.Size(40, 16)
        Me.btnDeAufbau.TabIndex = 11
        Me.btnDeAufbau.Text = ">"
        Me.ToolTip1.SetToolTip(Me.btnDeAufbau, "Beendet Berechnung Widerstandswerte der Decke unter dem Estich")
        Me.btnDeAufbau.UseVisualStyleBackColor = False
        Me.btnDeAufbau.Visible = False
        '
        'cbBelag
        '
        Me.cbBelag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbBelag.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cbBelag.Location = New System.Drawing.Point(24, 274)
        Me.cbBelag.Name = "cbBelag"
        Me.cbBelag.Size = New System.Drawing.Size(193, 21)
        Me.cbBelag.TabIndex = 5
        Me.cbBelag.Text = "Oberbelag"
        Me.cbBelag.Visible = False
        '
        'btnBelag
        '
        Me.btnBelag.BackColor = System.Drawing.SystemColors.Control
        Me.btnBelag.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBelag.Location = New System.Drawing.Point(360, 273)
        Me.btnBelag.Name = "btnBelag"
        Me.btnBelag.Size = New System.Drawing.Size(40, 16)
        Me.btnBelag.TabIndex = 13
        Me.btnBelag.Text = ">"
        Me.ToolTip1.SetToolTip(Me.btnBelag, "Beendet Berechnung  Widerstandswerte Belag")
        Me.btnBelag.UseVisualStyleBackColor = False
        Me.btnBelag.Visible = False
        '
        'btnWärmeWeiter
        '
        Me.btnWärmeWeiter.BackColor = System.Drawing.SystemColors.Control
        Me.btnWärmeWeiter.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWärmeWeiter.Location = New System.Drawing.Point(184, 552)
        Me.btnWärmeWeiter.Name = "btnWärmeWeiter"
        Me.btnWärmeWeiter.Size = New System.Drawing.Size(33, 34)
        Me.btnWärmeWeiter.TabIndex = 17
        Me.btnWärmeWeiter.Text = ">"
        Me.btnWärmeWeiter.UseVisualStyleBackColor = False
        Me.btnWärmeWeiter.Visible = False
        '
        'btnBelagAddieren
        '
        Me.btnBelagAddieren.BackColor = System.Drawing.SystemColors.Control
        Me.btnBelagAddieren.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBelagAddieren.Location = New System.Drawing.Point(321, 275)
        Me.btnBelagAddieren.Name = "btnBelagAddieren"
        Me.btnBelagAddieren.Size = New System.Drawing.Size(24, 16)
        Me.btnBelagAddieren.TabIndex = 12
        Me.btnBelagAddieren.Text = "+"
        Me.ToolTip1.SetToolTip(Me.btnBelagAddieren, "Addiert die wärmewiderstandswerte Oberbelag")
        Me.btnBelagAddieren.UseVisualStyleBackColor = False
        Me.btnBelagAddieren.Visible = False
        '
        'frmWärmeDurchgang
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(432, 598)
        Me.Controls.Add(Me.btnBelagAddieren)
        Me.Controls.Add(Me.btnWärmeWeiter)
        Me.Controls.Add(Me.btnBelag)
        Me.Controls.Add(Me.cbBelag)
        Me.Controls.Add(Me.btnDeAufbau)
        Me.Controls.Add(Me.btnDeAddieren)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.btnFBAufbau)
        Me.Controls.Add(Me.cbDecke)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.txtStärke)
        Me.Controls.Add(Me.cbFussboden)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmWärmeDurchgang"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "zenmerix-p                     Wärmedurchgang"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
