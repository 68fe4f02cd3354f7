' Tests of 001_Registration's window "CD code invoer" and of CreateKey's formats.
' No test computes or holds a valid CD code: the accepted path is followed through the code only.
Public Class MainTests
    Private Const RegKey As String = "HKEY_CLASSES_ROOT\SHP240\Registration"

    ' Clicks OK with the given segments and returns the title of the message box that came up, if any.
    Private Shared Function ClickOk(form As Registration.Main, ParamArray segments() As String) As String
        Dim title As String = Nothing
        Dim boxes() As TextBox = {form.Seg1CDcode, form.Seg2CDcode, form.Seg3CDcode, form.Seg4CDcode, form.Seg5CDcode}
        For i As Integer = 0 To 4
            ' Exactly five segments are needed, since fewer make this index go past the end of the
            ' array.
            boxes(i).Text = segments(i)
        Next
        ' PerformClick does not return while the click's window is still open, so a timer ticking
        ' on the UI thread closes the first open form other than the window under test and keeps
        ' its title. It stops at the first hit, so each click closes at most one window.
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    For Each f As Form In Application.OpenForms
                                        If f IsNot form Then
                                            title = f.Text
                                            f.Close()
                                            closer.Stop()
                                            Exit For
                                        End If
                                    Next
                                End Sub
        closer.Start()
        form.Button1.PerformClick()
        ' Stops the timer when no window came up, so it cannot close one later. The title then
        ' stays Nothing.
        closer.Stop()
        Return title
    End Function

    <Fact>
    Public Sub WrongCodeIsRefusedAndNothingIsWritten()
        ' Nothing is the default when the value is absent, so the final comparison works whether
        ' or not a code was stored before.
        Dim before = My.Computer.Registry.GetValue(RegKey, "CDCODE", Nothing)
        Using form As New Registration.Main
            form.Show()
            Assert.Equal("Foutieve code", ClickOk(form, "AAAAA", "BBBBB", "CCCCC", "DDDDD", "EEEEE"))
            ' A segment one character short is refused the same way as a full-length wrong code.
            Assert.Equal("Foutieve code", ClickOk(form, "AAAAA", "BBBB", "CCCCC", "DDDDD", "EEEEE"))
            Assert.False(form.IsDisposed)
        End Using
        Assert.Equal(before, My.Computer.Registry.GetValue(RegKey, "CDCODE", Nothing))
    End Sub

    <Fact>
    Public Sub TypingFillsABoxAndMovesOnAndAPastedCodeIsSplit()
        Using form As New Registration.Main
            form.Show()
            Assert.StartsWith("SHP240   V", form.Label2.Text)
            form.Seg1CDcode.Focus()
            ' Five characters fill a box and move focus to the next one.
            form.Seg1CDcode.Text = "ABCDE"
            Assert.True(form.Seg2CDcode.Focused)
            ' A whole code with dashes typed into the first box is split over all five boxes.
            form.Seg1CDcode.Text = "AAAAA-BBBBB-CCCCC-DDDDD-EEEEE"
            Assert.Equal({"AAAAA", "BBBBB", "CCCCC", "DDDDD", "EEEEE"},
                         {form.Seg1CDcode.Text, form.Seg2CDcode.Text, form.Seg3CDcode.Text, form.Seg4CDcode.Text, form.Seg5CDcode.Text})
        End Using
    End Sub

    <Fact>
    Public Sub CancelClosesTheWindow()
        ' No Using block here, because the Cancel click is expected to dispose the window itself.
        Dim form As New Registration.Main
        form.Show()
        form.Button2.PerformClick()
        Assert.True(form.IsDisposed)
    End Sub

    ''' <summary>
    ''' Each pattern checks the group count and group length for its format. The last case expects
    ''' five digits with no dash.
    ''' </summary>
    <Theory>
    <InlineData("&&&&-&&&&-&&&&-&&&&-&&&&", "0123456789ABCDEFGHJKLMNPQRSTUVWXYZ", "^[0-9A-HJ-NP-Z]{4}(-[0-9A-HJ-NP-Z]{4}){4}$")>
    <InlineData("&&&&-&&&&-&&&&-&&&&-&&&&-&&&&-&&&&", "0123456789", "^\d{4}(-\d{4}){6}$")>
    <InlineData("&&&&&-&&&&&-&&&&&-&&&&&-&&&&&", "0123456789ABCDEFGHJKLMNPQRSTUVWXYZ", "^[0-9A-Z]{5}(-[0-9A-Z]{5}){4}$")>
    <InlineData("&&&&-&&&&", "0123456789", "^\d{4}-\d{4}$")>
    <InlineData("&&-&&&", "0123456789", "^\d{5}$")>
    Public Sub CreateKeyGroupsItsOutputByFormat(format As String, valid As String, pattern As String)
        Using form As New Registration.Main
            Assert.Matches(pattern, form.CreateKey("TESTKEY", "test user", format, valid))
        End Using
    End Sub

    <Fact>
    Public Sub CreateKeyRefusesAnEmptyUserName()
        Using form As New Registration.Main
            ' A name of only spaces counts as empty.
            Dim ex = Assert.ThrowsAny(Of Exception)(Function() form.CreateKey("TESTKEY", "   "))
            Assert.Contains("Invalid Username", ex.Message)
        End Using
    End Sub
End Class
