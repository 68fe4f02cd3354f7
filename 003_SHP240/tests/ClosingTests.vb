Imports SHP240

''' <summary>Afsluiten during an answered call: Afsluiten while a timer's wait loop pumps messages ends the program (a class of its own: it closes the program).</summary>
Public Class ClosingTests
    <Fact>
    Public Sub ClosingDuringAnAnsweredCallEndsTheMessageLoop()
        Dim f = Program.Main, errors As New List(Of Exception), pressed As Boolean
        AddHandler Application.ThreadException, Sub(s, e) errors.Add(e.Exception)
        OnUi(Sub()
                 Config.ABData(1, 0).Value = True : Config.ABData(2, 0).Value = "101" : Config.ABData(3, 0).Value = "Lokaal 1"
                 f.RefreshLokalen()
             End Sub)
        Central("lift 1")
        Assert.True(WaitFor(Function() f.CallerNr1.Text = "101", 10000))
        CentralTests.Handler("CallerPic_click", f.CallerPic1, EventArgs.Empty)
        Assert.True(OnUi(Function() f.DisconnectComKnop.Enabled), "answered")
        ' Afsluiten pressed as soon as a message is handled inside Pollen's wait
        Dim until = Date.Now.AddSeconds(30)
        While Not pressed And Date.Now < until
            f.BeginInvoke(Sub()
                              If pressed OrElse Not Environment.StackTrace.Contains("Pollen") Then Exit Sub
                              pressed = True
                              PanelTests.Raise(f.SPKnopAfsluiten, "OnMouseDown")
                              PanelTests.Raise(f.SPKnopAfsluiten, "OnMouseUp")
                          End Sub)
            Threading.Thread.Sleep(50)
        End While
        Assert.True(pressed, "pressed inside Pollen")
        Dim box = WaitForForm(Of MessBox)(15000)
        OnUi(Sub() box.JaButton.PerformClick())
        Assert.True(Ended.WaitOne(20000), "message loop ended")
        Assert.Empty(errors)
    End Sub
End Class
