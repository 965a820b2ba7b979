<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVorl
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtVorlauf As System.Windows.Forms.TextBox
    Friend WithEvents btnWeiter As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtVorlauf = New System.Windows.Forms.TextBox()
        Me.btnWeiter = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(260, 48)
        Me.Label1.Text = "Vorlauftemperatur °C (45 bis 60)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtVorlauf
        '
        Me.txtVorlauf.Location = New System.Drawing.Point(116, 72)
        Me.txtVorlauf.MaxLength = 2
        Me.txtVorlauf.Name = "txtVorlauf"
        Me.txtVorlauf.Size = New System.Drawing.Size(60, 20)
        Me.txtVorlauf.TabIndex = 0
        Me.txtVorlauf.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnWeiter
        '
        Me.btnWeiter.Font = New System.Drawing.Font("Courier New", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWeiter.Location = New System.Drawing.Point(126, 104)
        Me.btnWeiter.Name = "btnWeiter"
        Me.btnWeiter.Size = New System.Drawing.Size(40, 35)
        Me.btnWeiter.TabIndex = 1
        Me.btnWeiter.Text = ">"
        '
        'frmVorl
        '
        Me.AcceptButton = Me.btnWeiter
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(292, 156)
        Me.Controls.Add(Me.btnWeiter)
        Me.Controls.Add(Me.txtVorlauf)
        Me.Controls.Add(Me.Label1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmVorl"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Vorlauftemperatur"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
