<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SplashScreen
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Titel = New System.Windows.Forms.Label()
        Me.Status = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        Me.Titel.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold)
        Me.Titel.ForeColor = System.Drawing.Color.White
        Me.Titel.Location = New System.Drawing.Point(12, 40)
        Me.Titel.Size = New System.Drawing.Size(376, 60)
        Me.Titel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Status.ForeColor = System.Drawing.Color.White
        Me.Status.Location = New System.Drawing.Point(12, 200)
        Me.Status.Name = "Status"
        Me.Status.Size = New System.Drawing.Size(376, 40)
        Me.Status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(400, 250)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Titel, Me.Status})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "SplashScreen"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents Titel As System.Windows.Forms.Label
    Friend WithEvents Status As System.Windows.Forms.Label
End Class
