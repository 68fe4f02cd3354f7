<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MessBox
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.JaButton = New System.Windows.Forms.Button()
        Me.NoButton = New System.Windows.Forms.Button()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(396, 100)
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.JaButton.Location = New System.Drawing.Point(80, 124)
        Me.JaButton.Name = "JaButton"
        Me.JaButton.Size = New System.Drawing.Size(80, 32)
        Me.JaButton.Text = "Ja"
        Me.OkButton.Location = New System.Drawing.Point(170, 124)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(80, 32)
        Me.OkButton.Text = "Ok"
        Me.NoButton.Location = New System.Drawing.Point(260, 124)
        Me.NoButton.Name = "NoButton"
        Me.NoButton.Size = New System.Drawing.Size(80, 32)
        Me.NoButton.Text = "Nee"
        Me.ClientSize = New System.Drawing.Size(420, 168)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.JaButton, Me.OkButton, Me.NoButton})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.ControlBox = False
        Me.Name = "MessBox"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SHP240"
        Me.TopMost = True
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents JaButton As System.Windows.Forms.Button
    Friend WithEvents NoButton As System.Windows.Forms.Button
    Friend WithEvents OkButton As System.Windows.Forms.Button
End Class
