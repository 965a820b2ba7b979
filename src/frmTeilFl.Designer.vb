<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTeilFl
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents btnJa As System.Windows.Forms.Button
    Friend WithEvents btnNein As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.btnJa = New System.Windows.Forms.Button()
        Me.btnNein = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(16, 16)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(328, 72)
        Me.TextBox1.TabStop = False
        '
        'btnJa
        '
        Me.btnJa.Location = New System.Drawing.Point(80, 104)
        Me.btnJa.Name = "btnJa"
        Me.btnJa.Size = New System.Drawing.Size(80, 28)
        Me.btnJa.TabIndex = 0
        Me.btnJa.Text = "Ja"
        '
        'btnNein
        '
        Me.btnNein.Location = New System.Drawing.Point(200, 104)
        Me.btnNein.Name = "btnNein"
        Me.btnNein.Size = New System.Drawing.Size(80, 28)
        Me.btnNein.TabIndex = 1
        Me.btnNein.Text = "Nein"
        '
        'frmTeilFl
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(360, 148)
        Me.Controls.Add(Me.btnNein)
        Me.Controls.Add(Me.btnJa)
        Me.Controls.Add(Me.TextBox1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTeilFl"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Teilflächen"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
