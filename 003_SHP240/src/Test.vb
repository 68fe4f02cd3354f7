''' <summary>The service monitor: the serial frames sent and received (SendTestBuffer, RecieveTestBuffer).</summary>
Public Class Test
    Private Sub RefreshTimer_Tick(sender As Object, e As EventArgs) Handles RefreshTimer.Tick
        If TextBox1.Text <> SendTestBuffer Then TextBox1.Text = SendTestBuffer
        If TextBox2.Text <> RecieveTestBuffer Then TextBox2.Text = RecieveTestBuffer
    End Sub

    Private Sub WisButton_Click(sender As Object, e As EventArgs) Handles WisButton.Click
        SendTestBuffer = ""
        RecieveTestBuffer = ""
    End Sub
End Class
