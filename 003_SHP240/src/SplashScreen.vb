''' <summary>
''' Shown while the program starts. Doit is the system check: a scan of every line of the
''' central (Configuratie.ScanAllCards_Click fills ConfigError); a faulty active line raises
''' LijnFoutFlag. The form hides itself when done, because its callers wait on Visible.
''' </summary>
Public Class SplashScreen
    Private Sub SplashScreen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Titel.Text = "SHP240  V" & My.Application.Info.Version.ToString
    End Sub

    Public Sub Doit()
        Status.Text = "Systeemcontrole..."
        Refresh()
        Configuratie.ScanAllCards_Click(Me, EventArgs.Empty)
        LijnFoutFlag = False
        For i As Integer = 1 To 288
            If ConfigError(i) Then LijnFoutFlag = True
        Next
        Hide()
    End Sub
End Class
