<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class yardim
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GBox1 = New System.Windows.Forms.GroupBox()
        Me.Gboxl1 = New System.Windows.Forms.Label()
        Me.GBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.IndianRed
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(560, 30)
        Me.Label1.Text = "Yardım"
        '
        'GBox1
        '
        Me.GBox1.Controls.Add(Me.Gboxl1)
        Me.GBox1.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold)
        Me.GBox1.Location = New System.Drawing.Point(12, 45)
        Me.GBox1.Name = "GBox1"
        Me.GBox1.Size = New System.Drawing.Size(560, 300)
        Me.GBox1.Text = "Sekmeler"
        '
        'Gboxl1
        '
        Me.Gboxl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Gboxl1.Font = New System.Drawing.Font("Segoe UI", 11.25!)
        Me.Gboxl1.Name = "Gboxl1"
        '
        'yardim
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(584, 357)
        Me.Controls.Add(Me.GBox1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "yardim"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Yardım"
        Me.GBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents GBox1 As GroupBox
    Friend WithEvents Gboxl1 As Label
End Class
