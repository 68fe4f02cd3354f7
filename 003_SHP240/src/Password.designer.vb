<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Password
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

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Password))
        Me.Knop7 = New System.Windows.Forms.PictureBox()
        Me.KnopEnter = New System.Windows.Forms.PictureBox()
        Me.Knop0 = New System.Windows.Forms.PictureBox()
        Me.KnopBcksp = New System.Windows.Forms.PictureBox()
        Me.Knop9 = New System.Windows.Forms.PictureBox()
        Me.Knop8 = New System.Windows.Forms.PictureBox()
        Me.Knop6 = New System.Windows.Forms.PictureBox()
        Me.Knop5 = New System.Windows.Forms.PictureBox()
        Me.Knop4 = New System.Windows.Forms.PictureBox()
        Me.Knop3 = New System.Windows.Forms.PictureBox()
        Me.Knop2 = New System.Windows.Forms.PictureBox()
        Me.Knop1 = New System.Windows.Forms.PictureBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.Knop7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KnopEnter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Knop0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KnopBcksp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Knop9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Knop8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Knop6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Knop5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Knop4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Knop3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Knop2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Knop1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Knop7
        '
        Me.Knop7.BackColor = System.Drawing.Color.Silver
        Me.Knop7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Knop7.Image = CType(resources.GetObject("Knop7.Image"), System.Drawing.Image)
        Me.Knop7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Knop7.Location = New System.Drawing.Point(20, 206)
        Me.Knop7.Name = "Knop7"
        Me.Knop7.Size = New System.Drawing.Size(86, 60)
        Me.Knop7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Knop7.TabIndex = 56
        Me.Knop7.TabStop = False
        '
        'KnopEnter
        '
        Me.KnopEnter.BackColor = System.Drawing.Color.Silver
        Me.KnopEnter.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.KnopEnter.Image = CType(resources.GetObject("KnopEnter.Image"), System.Drawing.Image)
        Me.KnopEnter.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.KnopEnter.Location = New System.Drawing.Point(194, 267)
        Me.KnopEnter.Name = "KnopEnter"
        Me.KnopEnter.Size = New System.Drawing.Size(86, 60)
        Me.KnopEnter.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.KnopEnter.TabIndex = 61
        Me.KnopEnter.TabStop = False
        '
        'Knop0
        '
        Me.Knop0.BackColor = System.Drawing.Color.Silver
        Me.Knop0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Knop0.Image = CType(resources.GetObject("Knop0.Image"), System.Drawing.Image)
        Me.Knop0.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Knop0.Location = New System.Drawing.Point(107, 267)
        Me.Knop0.Name = "Knop0"
        Me.Knop0.Size = New System.Drawing.Size(86, 60)
        Me.Knop0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Knop0.TabIndex = 60
        Me.Knop0.TabStop = False
        '
        'KnopBcksp
        '
        Me.KnopBcksp.BackColor = System.Drawing.Color.Silver
        Me.KnopBcksp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.KnopBcksp.Image = CType(resources.GetObject("KnopBcksp.Image"), System.Drawing.Image)
        Me.KnopBcksp.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.KnopBcksp.Location = New System.Drawing.Point(20, 267)
        Me.KnopBcksp.Name = "KnopBcksp"
        Me.KnopBcksp.Size = New System.Drawing.Size(86, 60)
        Me.KnopBcksp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.KnopBcksp.TabIndex = 59
        Me.KnopBcksp.TabStop = False
        '
        'Knop9
        '
        Me.Knop9.BackColor = System.Drawing.Color.Silver
        Me.Knop9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Knop9.Image = CType(resources.GetObject("Knop9.Image"), System.Drawing.Image)
        Me.Knop9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Knop9.Location = New System.Drawing.Point(194, 206)
        Me.Knop9.Name = "Knop9"
        Me.Knop9.Size = New System.Drawing.Size(86, 60)
        Me.Knop9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Knop9.TabIndex = 58
        Me.Knop9.TabStop = False
        '
        'Knop8
        '
        Me.Knop8.BackColor = System.Drawing.Color.Silver
        Me.Knop8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Knop8.Image = CType(resources.GetObject("Knop8.Image"), System.Drawing.Image)
        Me.Knop8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Knop8.Location = New System.Drawing.Point(107, 206)
        Me.Knop8.Name = "Knop8"
        Me.Knop8.Size = New System.Drawing.Size(86, 60)
        Me.Knop8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Knop8.TabIndex = 57
        Me.Knop8.TabStop = False
        '
        'Knop6
        '
        Me.Knop6.BackColor = System.Drawing.Color.Silver
        Me.Knop6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Knop6.Image = CType(resources.GetObject("Knop6.Image"), System.Drawing.Image)
        Me.Knop6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Knop6.Location = New System.Drawing.Point(194, 143)
        Me.Knop6.Name = "Knop6"
        Me.Knop6.Size = New System.Drawing.Size(86, 60)
        Me.Knop6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Knop6.TabIndex = 55
        Me.Knop6.TabStop = False
        '
        'Knop5
        '
        Me.Knop5.BackColor = System.Drawing.Color.Silver
        Me.Knop5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Knop5.Image = CType(resources.GetObject("Knop5.Image"), System.Drawing.Image)
        Me.Knop5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Knop5.Location = New System.Drawing.Point(107, 143)
        Me.Knop5.Name = "Knop5"
        Me.Knop5.Size = New System.Drawing.Size(86, 60)
        Me.Knop5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Knop5.TabIndex = 54
        Me.Knop5.TabStop = False
        '
        'Knop4
        '
        Me.Knop4.BackColor = System.Drawing.Color.Silver
        Me.Knop4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Knop4.Image = CType(resources.GetObject("Knop4.Image"), System.Drawing.Image)
        Me.Knop4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Knop4.Location = New System.Drawing.Point(20, 143)
        Me.Knop4.Name = "Knop4"
        Me.Knop4.Size = New System.Drawing.Size(86, 60)
        Me.Knop4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Knop4.TabIndex = 53
        Me.Knop4.TabStop = False
        '
        'Knop3
        '
        Me.Knop3.BackColor = System.Drawing.Color.Silver
        Me.Knop3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Knop3.Image = CType(resources.GetObject("Knop3.Image"), System.Drawing.Image)
        Me.Knop3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Knop3.Location = New System.Drawing.Point(194, 80)
        Me.Knop3.Name = "Knop3"
        Me.Knop3.Size = New System.Drawing.Size(86, 60)
        Me.Knop3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Knop3.TabIndex = 52
        Me.Knop3.TabStop = False
        '
        'Knop2
        '
        Me.Knop2.BackColor = System.Drawing.Color.Silver
        Me.Knop2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Knop2.Image = CType(resources.GetObject("Knop2.Image"), System.Drawing.Image)
        Me.Knop2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Knop2.Location = New System.Drawing.Point(107, 80)
        Me.Knop2.Name = "Knop2"
        Me.Knop2.Size = New System.Drawing.Size(86, 60)
        Me.Knop2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Knop2.TabIndex = 51
        Me.Knop2.TabStop = False
        '
        'Knop1
        '
        Me.Knop1.BackColor = System.Drawing.Color.Silver
        Me.Knop1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Knop1.Image = CType(resources.GetObject("Knop1.Image"), System.Drawing.Image)
        Me.Knop1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Knop1.Location = New System.Drawing.Point(20, 80)
        Me.Knop1.Margin = New System.Windows.Forms.Padding(0)
        Me.Knop1.Name = "Knop1"
        Me.Knop1.Size = New System.Drawing.Size(86, 60)
        Me.Knop1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.Knop1.TabIndex = 50
        Me.Knop1.TabStop = False
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.Black
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox1.Location = New System.Drawing.Point(20, 24)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox1.MaxLength = 10
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(260, 47)
        Me.TextBox1.TabIndex = 62
        Me.TextBox1.TabStop = False
        Me.TextBox1.Text = "PIN"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(93, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 63
        Me.Label1.Text = "Label1"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(4, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(294, 341)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 64
        Me.PictureBox1.TabStop = False
        '
        'Password
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Fuchsia
        Me.ClientSize = New System.Drawing.Size(302, 350)
        Me.ControlBox = False
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Knop7)
        Me.Controls.Add(Me.KnopEnter)
        Me.Controls.Add(Me.Knop0)
        Me.Controls.Add(Me.KnopBcksp)
        Me.Controls.Add(Me.Knop9)
        Me.Controls.Add(Me.Knop8)
        Me.Controls.Add(Me.Knop6)
        Me.Controls.Add(Me.Knop5)
        Me.Controls.Add(Me.Knop4)
        Me.Controls.Add(Me.Knop3)
        Me.Controls.Add(Me.Knop2)
        Me.Controls.Add(Me.Knop1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Password"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.TopMost = True
        Me.TransparencyKey = System.Drawing.Color.Fuchsia
        CType(Me.Knop7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KnopEnter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Knop0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KnopBcksp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Knop9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Knop8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Knop6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Knop5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Knop4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Knop3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Knop2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Knop1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Knop7 As System.Windows.Forms.PictureBox
    Friend WithEvents KnopEnter As System.Windows.Forms.PictureBox
    Friend WithEvents Knop0 As System.Windows.Forms.PictureBox
    Friend WithEvents KnopBcksp As System.Windows.Forms.PictureBox
    Friend WithEvents Knop9 As System.Windows.Forms.PictureBox
    Friend WithEvents Knop8 As System.Windows.Forms.PictureBox
    Friend WithEvents Knop6 As System.Windows.Forms.PictureBox
    Friend WithEvents Knop5 As System.Windows.Forms.PictureBox
    Friend WithEvents Knop4 As System.Windows.Forms.PictureBox
    Friend WithEvents Knop3 As System.Windows.Forms.PictureBox
    Friend WithEvents Knop2 As System.Windows.Forms.PictureBox
    Friend WithEvents Knop1 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
