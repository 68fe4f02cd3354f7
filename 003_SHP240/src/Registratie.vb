''' <summary>
''' The activation dialog: shows the CD code and the request code and takes the activation code.
''' The program stays licensed only when OK is pressed with the code that equals LicentieCode;
''' a wrong code, cancel or closing the window puts it in demo mode.
''' </summary>
Public Class Registratie
    Private Accepted As Boolean

    Private Sub Registratie_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Accepted = False
    End Sub

    Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click
        Accepted = True
        Close()
    End Sub

    Private Sub AnnulerenButton_Click(sender As Object, e As EventArgs) Handles AnnulerenButton.Click
        Close()
    End Sub

    Private Sub Registratie_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        DemoMode = Not (Accepted And Trim(ActivatieCode.Text) = LicentieCode)
    End Sub
End Class
