''' <summary>
''' A keypad PIN dialog: loading it clears the shared PINOK and PINTXT and wires every control whose
''' name contains "Knop" to common press handlers. Digit buttons build the entry in TextBox1, Bcksp
''' trims it, and Enter sets PINOK and PINTXT for the caller before closing.
''' </summary>
Public Class Password

    Private Sub Password_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated

        Label1.Focus()

    End Sub

    Private Sub Password_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        Dim Afbeeldingen As Control

        PINOK = False
        PINTXT = ""

        ' Wiring by name means a new keypad button only needs a name containing "Knop".
        For Each Afbeeldingen In Controls
            If InStr(Afbeeldingen.Name, "Knop") Then
                AddHandler Afbeeldingen.Click, AddressOf Knoppen_Click
                AddHandler Afbeeldingen.MouseDown, AddressOf Knoppen_MouseDown
                AddHandler Afbeeldingen.MouseUp, AddressOf Knoppen_MouseUp
            End If
        Next

        Me.Top = 40
        Me.Left = My.Computer.Screen.WorkingArea.Width / 2 - (Me.Width) / 2
        ' This overrides the earlier Top of 40, so the dialog's bottom edge sits 20 pixels below
        ' Main.Tijd's top.
        Me.Top = (Main.Tijd.Top - Me.Height) + 20

    End Sub


    Private Sub Knoppen_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Knoppen_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs)

        sender.Top = sender.Top + 2
        sender.Height = sender.Height - 3

        If sender.name = "KnopEnter" Then

            ' Service code is the current HHmm reversed, e.g. at 14:35 "1435" becomes "5341".
            If TextBox1.Text = StrReverse(Format(Date.Now, "HHmm")) Then
                PINOK = True
                PINTXT = "Service"
            End If

            If TextBox1.Text = Configuratie.PIN.Text Then
                PINOK = True
                PINTXT = "Normaal"
            End If

            ' With no configured PIN, an untouched or empty entry is accepted; PINTXT stays "".
            If (TextBox1.Text = "PIN" Or TextBox1.Text = "") And Configuratie.PIN.Text = "" Then
                PINOK = True
            End If

            ' Closed before it is disposed: under Mono a modal dialog that is only disposed leaves the
            ' main panel disabled.
            Me.Close()
            Me.Dispose()

        End If

        ' Only digit buttons have five-character names, e.g. "Knop7", where Mid from position 5
        ' yields "7".
        If Len(sender.name) = 5 Then

            ' "PIN" is the placeholder; the first digit replaces it and switches to masked input.
            If TextBox1.Text = "PIN" Then
                TextBox1.UseSystemPasswordChar = True
                TextBox1.Font = New Font("Arial", 20)
                TextBox1.Text = Mid(sender.name, 5)
            Else
                TextBox1.Text &= Mid(sender.name, 5)
            End If
            Label1.Focus()
        End If

        If sender.name = "KnopBcksp" And Len(TextBox1.Text) > 0 And TextBox1.Text <> "PIN" Then
            TextBox1.Text = Microsoft.VisualBasic.Left(TextBox1.Text, Len(TextBox1.Text) - 1)
        End If

    End Sub

    Private Sub Knoppen_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs)

        sender.Top = sender.Top - 2
        sender.Height = sender.Height + 3

    End Sub

    Private Sub TextBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles TextBox1.MouseDown

        Label1.Focus()

    End Sub
End Class
