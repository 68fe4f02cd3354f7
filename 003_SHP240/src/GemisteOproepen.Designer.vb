<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GemisteOproepen
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GemisteOproepen))
        Me.OkButton = New System.Windows.Forms.PictureBox
        Me.OproepMemo = New System.Windows.Forms.PictureBox
        Me.GemOprText = New System.Windows.Forms.RichTextBox
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        CType(Me.OkButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OproepMemo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OkButton
        '
        Me.OkButton.BackColor = System.Drawing.Color.Silver
        Me.OkButton.Image = CType(resources.GetObject("OkButton.Image"), System.Drawing.Image)
        Me.OkButton.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.OkButton.Location = New System.Drawing.Point(71, 300)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(81, 51)
        Me.OkButton.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.OkButton.TabIndex = 252
        Me.OkButton.TabStop = False
        '
        'OproepMemo
        '
        Me.OproepMemo.BackColor = System.Drawing.Color.Transparent
        Me.OproepMemo.BackgroundImage = My.Resources.Resources.Wachtrij
        Me.OproepMemo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.OproepMemo.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.OproepMemo.Location = New System.Drawing.Point(4, 6)
        Me.OproepMemo.Name = "OproepMemo"
        Me.OproepMemo.Size = New System.Drawing.Size(215, 357)
        Me.OproepMemo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.OproepMemo.TabIndex = 250
        Me.OproepMemo.TabStop = False
        '
        'GemOprText
        '
        Me.GemOprText.AcceptsTab = True
        Me.GemOprText.BackColor = System.Drawing.Color.Black
        Me.GemOprText.DetectUrls = False
        Me.GemOprText.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GemOprText.ForeColor = System.Drawing.Color.Lime
        Me.GemOprText.HideSelection = False
        Me.GemOprText.Location = New System.Drawing.Point(16, 50)
        Me.GemOprText.MaxLength = 32767
        Me.GemOprText.Name = "GemOprText"
        Me.GemOprText.Size = New System.Drawing.Size(190, 244)
        Me.GemOprText.TabIndex = 253
        Me.GemOprText.Text = ""
        '
        'GemisteOproepen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Fuchsia
        Me.ClientSize = New System.Drawing.Size(224, 370)
        Me.ControlBox = False
        Me.Controls.Add(Me.GemOprText)
        Me.Controls.Add(Me.OkButton)
        Me.Controls.Add(Me.OproepMemo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "GemisteOproepen"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.Fuchsia
        CType(Me.OkButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OproepMemo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OkButton As System.Windows.Forms.PictureBox
    Friend WithEvents OproepMemo As System.Windows.Forms.PictureBox
    Friend WithEvents GemOprText As System.Windows.Forms.RichTextBox
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
End Class
