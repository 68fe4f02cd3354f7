''' <summary>
''' Counts down fifteen seconds in Label2 once the form is activated, then disposes Main and ends
''' the whole application.
''' </summary>
Public Class ProgramClosing

    Private Sub ProgramClosing_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Dim second As Integer = 15
        Do While second > 0
            second -= 1
            Main.WaitDoevents(1000)
            ' The "00" format keeps two digits, so 9 shows as 09.
            Label2.Text = Format(second, "00")
        Loop
        Main.Dispose()
        End
    End Sub

    Private Sub ProgramClosing_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
