Imports System.Drawing
Public NotInheritable Class About

    Private Sub AboutBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Initialize all of the text displayed on the About Box.

        'Application title

        Dim ApplicationTitle As String
        If My.Application.Info.Title <> "" Then
            ApplicationTitle = My.Application.Info.Title
        Else
            ApplicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If

        SetText()

        
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click
        Me.Close()
    End Sub

    Private Sub SetText()
        Dim Str As String
        Str = ""
        ' The bitmap is 315 pixels high, and rows start at y=165 and step by 30 (165, 195, 225,
        ' 255), so all four rows fit inside it.
        Dim baseImage As Bitmap = New Bitmap(InfoPicture.Width, 315)
        Dim Rowheight As Single = 165
        Dim g As Graphics = Graphics.FromImage(baseImage)
        Dim f As New Font("Arial", 12, FontStyle.Regular)
        Dim b As New SolidBrush(Color.Black)
        Dim c As New SolidBrush(Color.LightGray)
        Dim x As Single = 0
        InfoPicture.Image = baseImage

        ' Each line is drawn twice: light gray offset by one pixel, then black on top, which gives
        ' a drop shadow.
        g.DrawString(My.Application.Info.ProductName, f, c, 25 + 1, Rowheight + 1)
        g.DrawString(My.Application.Info.ProductName, f, b, 25, Rowheight)

        Rowheight = Rowheight + 30

        g.DrawString(String.Format("Version {0}", My.Application.Info.Version.ToString), f, c, 25 + 1, Rowheight + 1)
        g.DrawString(String.Format("Version {0}", My.Application.Info.Version.ToString), f, b, 25, Rowheight)

        Rowheight = Rowheight + 30

        g.DrawString(My.Application.Info.Copyright, f, c, 25 + 1, Rowheight + 1)
        g.DrawString(My.Application.Info.Copyright, f, b, 25, Rowheight)


        Rowheight = Rowheight + 30

        ' GetValue returns Nothing when the key or value is absent, and VB treats Nothing as equal
        ' to an empty string, so a missing code takes the else branch.
        Str = My.Computer.Registry.GetValue("HKEY_CLASSES_ROOT\SHP240\Registration", "CDCODE", Nothing)
        If Str <> "" Then
            g.DrawString("S/N: " + Str, New Font("Arial", 10, FontStyle.Regular), c, 25 + 1, Rowheight + 1)
            g.DrawString("S/N: " + Str, New Font("Arial", 10, FontStyle.Regular), b, 25, Rowheight)
        Else
            g.DrawString("S/N: Niet gevonden", New Font("Arial", 9, FontStyle.Regular), c, 25 + 1, Rowheight + 1)
            g.DrawString("S/N: Niet gevonden", New Font("Arial", 9, FontStyle.Regular), b, 25, Rowheight)
        End If
        ' The same bitmap is assigned again after drawing so the picture box shows the finished
        ' image.
        InfoPicture.Image = baseImage
    End Sub

End Class
