''' <summary>
''' Fuchsia is the transparency key, so fuchsia areas of the form and panel image show through.
''' </summary>
Public Class LTchoice

    'Set the form's Tag according to which button was pressed
    Private Sub LT1Button_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles LT1Button.MouseDown
        ' MouseDown reacts to any mouse button but never to Enter or Space. Tag is set before the dialog ends
        ' so the caller can read it once the form hides.
        Me.Tag = "LT1"
        ' Ending the dialog by DialogResult (not Hide, which under Mono leaves the main form
        ' disabled) leaves the form undisposed, so Tag stays readable.
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub LT2Button_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles LT2Button.MouseDown
        Me.Tag = "LT2"
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub LT3Button_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles LT3Button.MouseDown
        Me.Tag = "LT3"
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub LT4Button_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles LT4Button.MouseDown
        Me.Tag = "LT4"
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub LT5Button_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles LT5Button.MouseDown
        Me.Tag = "LT5"
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub LT6Button_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles LT6Button.MouseDown
        Me.Tag = "LT6"
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub ExitButton_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles ExitButton.MouseDown
        Me.Tag = "Exit"
        Me.DialogResult = DialogResult.Cancel
    End Sub

End Class
