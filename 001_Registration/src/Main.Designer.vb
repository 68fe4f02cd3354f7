<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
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
        Me.KopierenCD = New System.Windows.Forms.ToolStripMenuItem()
        Me.KopieerActivatiecode = New System.Windows.Forms.ToolStripMenuItem()
        Me.KopieerLicentiecode = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.RegelVerwijderen = New System.Windows.Forms.ToolStripMenuItem()
        Me.Seg1CDcode = New System.Windows.Forms.TextBox()
        Me.Seg2CDcode = New System.Windows.Forms.TextBox()
        Me.Seg3CDcode = New System.Windows.Forms.TextBox()
        Me.Seg4CDcode = New System.Windows.Forms.TextBox()
        Me.Seg5CDcode = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'KopierenCD
        '
        Me.KopierenCD.Name = "KopierenCD"
        Me.KopierenCD.Size = New System.Drawing.Size(189, 22)
        Me.KopierenCD.Text = "Kopieer CDcode"
        '
        'KopieerActivatiecode
        '
        Me.KopieerActivatiecode.Name = "KopieerActivatiecode"
        Me.KopieerActivatiecode.Size = New System.Drawing.Size(189, 22)
        Me.KopieerActivatiecode.Text = "Kopieer Activatiecode"
        '
        'KopieerLicentiecode
        '
        Me.KopieerLicentiecode.Name = "KopieerLicentiecode"
        Me.KopieerLicentiecode.Size = New System.Drawing.Size(189, 22)
        Me.KopieerLicentiecode.Text = "Kopieer Licentiecode"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(186, 6)
        '
        'RegelVerwijderen
        '
        Me.RegelVerwijderen.Name = "RegelVerwijderen"
        Me.RegelVerwijderen.Size = New System.Drawing.Size(189, 22)
        Me.RegelVerwijderen.Text = "Regel verwijderen"
        '
        'Seg1CDcode
        '
        Me.Seg1CDcode.Location = New System.Drawing.Point(23, 28)
        Me.Seg1CDcode.MaxLength = 30
        Me.Seg1CDcode.Name = "Seg1CDcode"
        Me.Seg1CDcode.Size = New System.Drawing.Size(64, 20)
        Me.Seg1CDcode.TabIndex = 19
        '
        'Seg2CDcode
        '
        Me.Seg2CDcode.Location = New System.Drawing.Point(89, 28)
        Me.Seg2CDcode.MaxLength = 30
        Me.Seg2CDcode.Name = "Seg2CDcode"
        Me.Seg2CDcode.Size = New System.Drawing.Size(64, 20)
        Me.Seg2CDcode.TabIndex = 20
        '
        'Seg3CDcode
        '
        Me.Seg3CDcode.Location = New System.Drawing.Point(155, 28)
        Me.Seg3CDcode.MaxLength = 30
        Me.Seg3CDcode.Name = "Seg3CDcode"
        Me.Seg3CDcode.Size = New System.Drawing.Size(64, 20)
        Me.Seg3CDcode.TabIndex = 21
        '
        'Seg4CDcode
        '
        Me.Seg4CDcode.Location = New System.Drawing.Point(221, 28)
        Me.Seg4CDcode.MaxLength = 30
        Me.Seg4CDcode.Name = "Seg4CDcode"
        Me.Seg4CDcode.Size = New System.Drawing.Size(64, 20)
        Me.Seg4CDcode.TabIndex = 22
        '
        'Seg5CDcode
        '
        Me.Seg5CDcode.Location = New System.Drawing.Point(287, 28)
        Me.Seg5CDcode.MaxLength = 30
        Me.Seg5CDcode.Name = "Seg5CDcode"
        Me.Seg5CDcode.Size = New System.Drawing.Size(64, 20)
        Me.Seg5CDcode.TabIndex = 23
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(276, 71)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 24
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(22, 76)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 13)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "SHP240"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(201, 71)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 27
        Me.Button2.Text = "Annuleren"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Location = New System.Drawing.Point(-3, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(381, 71)
        Me.Panel1.TabIndex = 27
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(23, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(153, 16)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "Voer hier uw CD code in."
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.SHP240
        Me.PictureBox2.Location = New System.Drawing.Point(311, 8)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(60, 57)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 0
        Me.PictureBox2.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Seg1CDcode)
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Seg5CDcode)
        Me.GroupBox1.Controls.Add(Me.Seg4CDcode)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Seg3CDcode)
        Me.GroupBox1.Controls.Add(Me.Seg2CDcode)
        Me.GroupBox1.Location = New System.Drawing.Point(-3, 66)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(381, 118)
        Me.GroupBox1.TabIndex = 29
        Me.GroupBox1.TabStop = False
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(374, 182)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CD code invoer"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents RMMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents KopierenCD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RegelVerwijderen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KopieerActivatiecode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KopieerLicentiecode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RMLeeg As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Seg1CDcode As System.Windows.Forms.TextBox
    Friend WithEvents Seg2CDcode As System.Windows.Forms.TextBox
    Friend WithEvents Seg3CDcode As System.Windows.Forms.TextBox
    Friend WithEvents Seg4CDcode As System.Windows.Forms.TextBox
    Friend WithEvents Seg5CDcode As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
End Class
