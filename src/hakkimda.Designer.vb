<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class hakkimda
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblProgram = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblProgram
        '
        Me.lblProgram.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblProgram.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lblProgram.ForeColor = System.Drawing.Color.IndianRed
        Me.lblProgram.Name = "lblProgram"
        Me.lblProgram.Text = "Aktif Dizin Cihaz Yönetim"
        Me.lblProgram.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'hakkimda
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(384, 161)
        Me.Controls.Add(Me.lblProgram)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "hakkimda"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Hakkımda"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblProgram As Label
End Class
