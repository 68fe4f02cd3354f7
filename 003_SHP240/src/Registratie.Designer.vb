<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Registratie
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CDcodeTxt = New System.Windows.Forms.TextBox()
        Me.RequestCode = New System.Windows.Forms.TextBox()
        Me.ActivatieCode = New System.Windows.Forms.TextBox()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.AnnulerenButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Size = New System.Drawing.Size(110, 20)
        Me.Label1.Text = "CD code"
        Me.Label2.Location = New System.Drawing.Point(12, 45)
        Me.Label2.Size = New System.Drawing.Size(110, 20)
        Me.Label2.Text = "Aanvraagcode"
        Me.Label3.Location = New System.Drawing.Point(12, 75)
        Me.Label3.Size = New System.Drawing.Size(110, 20)
        Me.Label3.Text = "Activatiecode"
        Me.CDcodeTxt.Location = New System.Drawing.Point(130, 12)
        Me.CDcodeTxt.Name = "CDcodeTxt"
        Me.CDcodeTxt.ReadOnly = True
        Me.CDcodeTxt.Size = New System.Drawing.Size(330, 20)
        Me.RequestCode.Location = New System.Drawing.Point(130, 42)
        Me.RequestCode.Name = "RequestCode"
        Me.RequestCode.ReadOnly = True
        Me.RequestCode.Size = New System.Drawing.Size(330, 20)
        Me.ActivatieCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.ActivatieCode.Location = New System.Drawing.Point(130, 72)
        Me.ActivatieCode.Name = "ActivatieCode"
        Me.ActivatieCode.Size = New System.Drawing.Size(330, 20)
        Me.OkButton.Location = New System.Drawing.Point(300, 105)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(75, 25)
        Me.OkButton.Text = "OK"
        Me.AnnulerenButton.Location = New System.Drawing.Point(385, 105)
        Me.AnnulerenButton.Name = "AnnulerenButton"
        Me.AnnulerenButton.Size = New System.Drawing.Size(75, 25)
        Me.AnnulerenButton.Text = "Annuleren"
        Me.AcceptButton = Me.OkButton
        Me.CancelButton = Me.AnnulerenButton
        Me.ClientSize = New System.Drawing.Size(472, 142)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.Label2, Me.Label3, Me.CDcodeTxt, Me.RequestCode, Me.ActivatieCode, Me.OkButton, Me.AnnulerenButton})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Registratie"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Registratie"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CDcodeTxt As System.Windows.Forms.TextBox
    Friend WithEvents RequestCode As System.Windows.Forms.TextBox
    Friend WithEvents ActivatieCode As System.Windows.Forms.TextBox
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents AnnulerenButton As System.Windows.Forms.Button
End Class
