Public Class GemisteOproepen
    Private Sub TextBox1_MouseDown(ByVal sender As Object, _
    ByVal e As System.Windows.Forms.MouseEventArgs)
        OkButton.Focus()
    End Sub
    Private Sub TextBox1_TextChanged(ByVal sender As Object, _
    ByVal e As System.EventArgs)
        OkButton.Focus()
    End Sub
    Private Sub OkButton_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles OkButton.Click

        'Controlebox afsluiten als OK-button wordt ingedrukt
        Me.Dispose()
    End Sub
    Private Sub SetText()
        Dim bm As Bitmap
        Dim g As Graphics
        Dim ft As Font
        Dim tekstBrush As SolidBrush
        Dim schaduwBrush As SolidBrush
        Dim x As Single
        Dim y As Single

        bm = New Bitmap(OproepMemo.Width, 215)
        g = Graphics.FromImage(bm)
        ft = New Font("Arial", 12)
        tekstBrush = New SolidBrush(Color.Black)
        schaduwBrush = New SolidBrush(Color.LightGray)
        OproepMemo.Image = bm
        ' Centres the title. A 215-pixel box with 115-pixel text gives x = 50.
        x = (OproepMemo.Width - _
            g.MeasureString("Gemiste oproepen", ft).Width) / 2

        ' ==> Tekenen van de tekst 
        g.DrawString("Gemiste oproepen", ft, schaduwBrush, x + 1, 8)
        g.DrawString("Gemiste oproepen", ft, tekstBrush, x, 7)
        OproepMemo.Image = bm
    End Sub

    Private Sub GemisteOproepen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set in het scherm een tekst
        SetText()
        With GemOprText

            ' ==> selecteer alle tekst in het richtextbox
            .SelectAll()

            ' ==> Tabbedstops maken die de tabs in het kolommen, Breedte,
            ' dat bepaald de plaats van de volgende tab.
            .SelectionTabs = New Integer() {1, 50, 80}
        End With

    End Sub
End Class
