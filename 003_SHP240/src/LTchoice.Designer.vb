<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LTchoice
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LTchoice))
        Me.LtPanel = New System.Windows.Forms.PictureBox()
        Me.LT1Button = New System.Windows.Forms.Button()
        Me.LT2Button = New System.Windows.Forms.Button()
        Me.LT3Button = New System.Windows.Forms.Button()
        Me.LT4Button = New System.Windows.Forms.Button()
        Me.LT5Button = New System.Windows.Forms.Button()
        Me.LT6Button = New System.Windows.Forms.Button()
        Me.ExitButton = New System.Windows.Forms.Button()
        CType(Me.LtPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LtPanel
        '
        Me.LtPanel.BackColor = System.Drawing.Color.Fuchsia
        Me.LtPanel.Image = CType(resources.GetObject("LtPanel.Image"), System.Drawing.Image)
        Me.LtPanel.Location = New System.Drawing.Point(3, 3)
        Me.LtPanel.Name = "LtPanel"
        Me.LtPanel.Size = New System.Drawing.Size(264, 317)
        Me.LtPanel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.LtPanel.TabIndex = 0
        Me.LtPanel.TabStop = False
        '
        'LT1Button
        '
        Me.LT1Button.BackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.LT1Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LT1Button.Image = CType(resources.GetObject("LT1Button.Image"), System.Drawing.Image)
        Me.LT1Button.Location = New System.Drawing.Point(28, 27)
        Me.LT1Button.Margin = New System.Windows.Forms.Padding(0)
        Me.LT1Button.Name = "LT1Button"
        Me.LT1Button.Size = New System.Drawing.Size(108, 68)
        Me.LT1Button.TabIndex = 1
        Me.LT1Button.UseVisualStyleBackColor = False
        '
        'LT2Button
        '
        Me.LT2Button.BackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.LT2Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LT2Button.Image = CType(resources.GetObject("LT2Button.Image"), System.Drawing.Image)
        Me.LT2Button.Location = New System.Drawing.Point(136, 27)
        Me.LT2Button.Margin = New System.Windows.Forms.Padding(0)
        Me.LT2Button.Name = "LT2Button"
        Me.LT2Button.Size = New System.Drawing.Size(108, 68)
        Me.LT2Button.TabIndex = 2
        Me.LT2Button.UseVisualStyleBackColor = False
        '
        'LT3Button
        '
        Me.LT3Button.BackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.LT3Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LT3Button.Image = CType(resources.GetObject("LT3Button.Image"), System.Drawing.Image)
        Me.LT3Button.Location = New System.Drawing.Point(28, 95)
        Me.LT3Button.Margin = New System.Windows.Forms.Padding(0)
        Me.LT3Button.Name = "LT3Button"
        Me.LT3Button.Size = New System.Drawing.Size(108, 68)
        Me.LT3Button.TabIndex = 3
        Me.LT3Button.UseVisualStyleBackColor = False
        '
        'LT4Button
        '
        Me.LT4Button.BackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.LT4Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LT4Button.Image = CType(resources.GetObject("LT4Button.Image"), System.Drawing.Image)
        Me.LT4Button.Location = New System.Drawing.Point(136, 95)
        Me.LT4Button.Margin = New System.Windows.Forms.Padding(0)
        Me.LT4Button.Name = "LT4Button"
        Me.LT4Button.Size = New System.Drawing.Size(108, 68)
        Me.LT4Button.TabIndex = 4
        Me.LT4Button.UseVisualStyleBackColor = False
        '
        'LT5Button
        '
        Me.LT5Button.BackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.LT5Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LT5Button.Image = CType(resources.GetObject("LT5Button.Image"), System.Drawing.Image)
        Me.LT5Button.Location = New System.Drawing.Point(28, 162)
        Me.LT5Button.Margin = New System.Windows.Forms.Padding(0)
        Me.LT5Button.Name = "LT5Button"
        Me.LT5Button.Size = New System.Drawing.Size(108, 68)
        Me.LT5Button.TabIndex = 5
        Me.LT5Button.UseVisualStyleBackColor = False
        '
        'LT6Button
        '
        Me.LT6Button.BackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.LT6Button.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LT6Button.Image = CType(resources.GetObject("LT6Button.Image"), System.Drawing.Image)
        Me.LT6Button.Location = New System.Drawing.Point(136, 162)
        Me.LT6Button.Margin = New System.Windows.Forms.Padding(0)
        Me.LT6Button.Name = "LT6Button"
        Me.LT6Button.Size = New System.Drawing.Size(108, 68)
        Me.LT6Button.TabIndex = 6
        Me.LT6Button.UseVisualStyleBackColor = False
        '
        'ExitButton
        '
        Me.ExitButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.ExitButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ExitButton.Image = CType(resources.GetObject("ExitButton.Image"), System.Drawing.Image)
        Me.ExitButton.Location = New System.Drawing.Point(28, 230)
        Me.ExitButton.Margin = New System.Windows.Forms.Padding(0)
        Me.ExitButton.Name = "ExitButton"
        Me.ExitButton.Size = New System.Drawing.Size(216, 68)
        Me.ExitButton.TabIndex = 7
        Me.ExitButton.UseVisualStyleBackColor = False
        '
        'LTchoice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Fuchsia
        Me.ClientSize = New System.Drawing.Size(273, 325)
        Me.ControlBox = False
        Me.Controls.Add(Me.ExitButton)
        Me.Controls.Add(Me.LT6Button)
        Me.Controls.Add(Me.LT5Button)
        Me.Controls.Add(Me.LT4Button)
        Me.Controls.Add(Me.LT3Button)
        Me.Controls.Add(Me.LT2Button)
        Me.Controls.Add(Me.LT1Button)
        Me.Controls.Add(Me.LtPanel)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LTchoice"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.Fuchsia
        CType(Me.LtPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LtPanel As System.Windows.Forms.PictureBox
    Friend WithEvents LT1Button As System.Windows.Forms.Button
    Friend WithEvents LT2Button As System.Windows.Forms.Button
    Friend WithEvents LT3Button As System.Windows.Forms.Button
    Friend WithEvents LT4Button As System.Windows.Forms.Button
    Friend WithEvents LT5Button As System.Windows.Forms.Button
    Friend WithEvents LT6Button As System.Windows.Forms.Button
    Friend WithEvents ExitButton As System.Windows.Forms.Button
End Class
