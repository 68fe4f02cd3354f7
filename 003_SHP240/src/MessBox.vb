''' <summary>The program's message box: the button pressed is left in Tag ("Ja", "Nee" or "Ok").</summary>
Public Class MessBox
    Private Sub JaButton_Click(sender As Object, e As EventArgs) Handles JaButton.Click
        Tag = "Ja"
        Close()
    End Sub

    Private Sub NoButton_Click(sender As Object, e As EventArgs) Handles NoButton.Click
        Tag = "Nee"
        Close()
    End Sub

    Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click
        Tag = "Ok"
        Close()
    End Sub
End Class
