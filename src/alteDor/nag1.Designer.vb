Partial Class nag1
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(352, 48)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "The trial period has ended."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nag1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(384, 80)
        Me.Controls.Add(Me.Label1)
        Me.Name = "nag1"
        Me.Text = "Northwind Tools - Calc JaldeVik"
        Me.ResumeLayout(False)

    End Sub

End Class
