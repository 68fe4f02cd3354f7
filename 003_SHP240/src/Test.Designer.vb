<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Test
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.WisButton = New System.Windows.Forms.Button()
        Me.RefreshTimer = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Size = New System.Drawing.Size(300, 18)
        Me.Label1.Text = "Verzonden"
        Me.TextBox1.Location = New System.Drawing.Point(12, 30)
        Me.TextBox1.Multiline = True
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(300, 300)
        Me.Label2.Location = New System.Drawing.Point(324, 9)
        Me.Label2.Size = New System.Drawing.Size(300, 18)
        Me.Label2.Text = "Ontvangen"
        Me.TextBox2.Location = New System.Drawing.Point(324, 30)
        Me.TextBox2.Multiline = True
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox2.Size = New System.Drawing.Size(300, 300)
        Me.Label3.Location = New System.Drawing.Point(12, 343)
        Me.Label3.Size = New System.Drawing.Size(120, 18)
        Me.Label3.Text = "Bytes in buffer"
        Me.TextBox3.Location = New System.Drawing.Point(140, 340)
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(80, 20)
        Me.WisButton.Location = New System.Drawing.Point(549, 338)
        Me.WisButton.Size = New System.Drawing.Size(75, 25)
        Me.WisButton.Text = "Wissen"
        Me.RefreshTimer.Enabled = True
        Me.RefreshTimer.Interval = 500
        Me.ClientSize = New System.Drawing.Size(636, 372)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.TextBox1, Me.Label2, Me.TextBox2, Me.Label3, Me.TextBox3, Me.WisButton})
        Me.Name = "Test"
        Me.Text = "Test monitor"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Private components As System.ComponentModel.IContainer
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents WisButton As System.Windows.Forms.Button
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer
End Class
