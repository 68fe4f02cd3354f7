Imports SHP240
Imports System.Reflection

''' <summary>Job S14, the configuration dialog's parts: the Service tab against the central stand-in, tones, bell times, grids.</summary>
Public Class ConfigPartsTests
    Private Shared ReadOnly Wav As String = IO.Path.Combine(Application.StartupPath, "Geluiden", "Ringtone.WAV")

    Private Shared Sub Handler(name As String, Optional sender As Object = Nothing)
        Dim m = GetType(Configuratie).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance)
        m.Invoke(Config, {sender, Nothing})
    End Sub

    ''' <summary>Runs a handler on the UI thread with DemoMode off, as a licensed program, and back on.</summary>
    Private Shared Sub Licensed(name As String)
        OnUi(Sub()
                 DemoMode = False
                 Try
                     Handler(name)
                 Finally
                     DemoMode = True
                 End Try
             End Sub)
    End Sub

    Private Shared Shown As IAsyncResult

    Private Shared Sub OpenDialog()
        Dim form = Program.Main
        Shown = form.BeginInvoke(Sub() form.SPKnoppen_MouseUp(form.SPKnopConfig, Nothing))
        Assert.NotNull(WaitForForm(Of Configuratie)(10000))
    End Sub

    Private Shared Sub CloseDialog()
        OnUi(Sub() Config.Close())
        Assert.True(Shown.AsyncWaitHandle.WaitOne(20000))
        For Each f In {"Config.Dat", "ABData.Dat", "LsGrpData.Dat", "Lestijden.Dat"} : IO.File.Delete(f) : Next
    End Sub

    <Fact>
    Public Sub ScanningTheCardsReadsTheCentralAndFlagsActiveLinesOutsideTheThresholds()
        Dim keep = OnUi(Function() {OpenLine, HookTreshHold, ShortLine})
        Try
            OnUi(Sub()
                     OpenLine = 50 : HookTreshHold = 100 : ShortLine = 200
                     Config.ABData("AbActive", 0).Value = True : Config.ABData("AbActive", 12).Value = True
                     Config.CardAddress.Value = 2
                 End Sub)
            Central("value 2 3 20") : Threading.Thread.Sleep(200)
            Licensed("ScanAllCards_Click")
            ' card 2 channel 3 is slot 15 and ABData row 12; others answer the default 128
            Assert.Equal({128, 20, 128}, OnUi(Function() {AnalogDigital(1), AnalogDigital(15), AnalogDigital(60)}))
            Assert.Equal({False, True}, OnUi(Function() {ConfigError(1), ConfigError(15)}))
            Central("value 2 3 150") : Threading.Thread.Sleep(200)
            Licensed("ScanOneCard_Click")
            Assert.Equal({150, False}, OnUi(Function() {AnalogDigital(15), ConfigError(15)}))
        Finally
            Central("value 2 3 128")
            OnUi(Sub()
                     OpenLine = keep(0) : HookTreshHold = keep(1) : ShortLine = keep(2)
                     Config.ABData("AbActive", 0).Value = Nothing : Config.ABData("AbActive", 12).Value = Nothing
                     Config.CardAddress.Value = 1
                     Array.Clear(ConfigError, 0, ConfigError.Length)
                 End Sub)
        End Try
    End Sub

    <Fact>
    Public Sub TheNttPanelCountsTheTelephoneCardsLevelsAndTheCpuResetReachesTheCentral()
        OpenDialog()
        Dim counts = GetType(Configuratie).GetField("TempData", BindingFlags.NonPublic Or BindingFlags.Instance)
        Try
            OnUi(Sub()
                     Config.Tabbladen.SelectedIndex = 4
                     Handler("NTTButton_Click")
                     Config.MaxMeasure.Text = "3" : Config.MeasureDelay.Text = "20"
                 End Sub)
            Central("level 77") : Threading.Thread.Sleep(200)
            Licensed("MeasureNTT_Click")
            Assert.InRange(OnUi(Function() CType(counts.GetValue(Config), Integer())(77)), 2, 3)
            Licensed("CpuResetButton_Click")
            Assert.True(OnUi(Function() Config.CpuResetButton.Enabled))
            Assert.Contains("< AA 1F 49", IO.File.ReadAllText(IO.Path.Combine(Application.StartupPath, Environment.GetEnvironmentVariable("CENTRAL_LOG"))))
        Finally
            Central("level 128")
            OnUi(Sub()
                     If Config.NTTPanel.Visible Then Handler("NTTButton_Click")
                     Config.Tabbladen.SelectedIndex = 0
                 End Sub)
            CloseDialog()
        End Try
    End Sub

    <Fact>
    Public Sub TheTonesPreviewThroughPlayAudioAndTheOrganisationNameIsDrawnOnThePanel()
        Dim boxes = {"PreTone", "CallTone", "SecondAlarm"}
        Dim name = OnUi(Function() Config.Organisatie.Text)
        OpenDialog()
        Try
            Dim playing = OnUi(Function() boxes.Select(Function(b)
                                                            Config.Controls.Find(b, True)(0).Text = Wav
                                                            Handler(b & "Play_Click")
                                                            Dim p = Program.Main.PlayAudio.IsPlaying()
                                                            Program.Main.PlayAudio.PlayStop()
                                                            Return p
                                                        End Function).ToArray())
            Assert.Equal({True, True, True}, playing)
            ' drawn in black by a licensed program ("Demomode" in blue otherwise)
            Dim pic = OnUi(Function()
                               DemoMode = False
                               Try
                                   Config.Organisatie.Text = "Testschool"
                                   Return CType(Program.Main.OrganisatiePic.Image.Clone(), Drawing.Bitmap)
                               Finally
                                   DemoMode = True
                               End Try
                           End Function)
            Assert.Contains(Enumerable.Range(0, pic.Width * pic.Height).Select(Function(i) pic.GetPixel(i Mod pic.Width, i \ pic.Width)),
                            Function(c) c.A = 255 AndAlso c.R < 60 AndAlso c.G < 60 AndAlso c.B < 60)
        Finally
            OnUi(Sub()
                     For Each b In boxes : Config.Controls.Find(b, True)(0).Text = "" : Next
                     Config.Organisatie.Text = name
                 End Sub)
            CloseDialog()
        End Try
    End Sub

    <Fact>
    Public Sub TheTimePickerEntersABellTimeSuggestsTheNextAndTheGroupsToneIsPreviewed()
        Dim keep = CType(LTGrp.Clone(), String(,,))
        OpenDialog()
        Try
            OnUi(Sub()
                     Config.Tabbladen.SelectedIndex = 3
                     Config.LRGrp1.Checked = True
                     Config.LestijdGrid.CurrentCell = Config.LestijdGrid(2, 0)
                     Handler("LestijdGrid_CellDoubleClick")
                     Config.Tijdpakker.Text = "08:15"
                     Handler("Tijdpakker_LostFocus")
                     Config.LestijdGrid.CurrentCell = Config.LestijdGrid(2, 1)
                     Handler("LestijdGrid_CellDoubleClick")
                 End Sub)
            ' the previous time plus the interval (50)
            Assert.Equal({"08:15", "08:15", "09:05", "True"}, OnUi(Function() {CStr(Config.LestijdGrid(2, 0).Value), LTGrp(1, 2, 0), Config.Tijdpakker.Text, CStr(Config.Tijdpakker.Visible)}))
            OnUi(Sub()
                     Handler("Tijdpakker_LostFocus")
                     Config.LTToon3.Text = Wav
                     Handler("LTPrePlay_Click", Config.LT3PrePlay)
                 End Sub)
            Assert.Equal({"09:05", "True"}, OnUi(Function() {LTGrp(1, 2, 1), CStr(Program.Main.PlayAudio.IsPlaying())}))
        Finally
            OnUi(Sub()
                     Program.Main.PlayAudio.PlayStop()
                     Config.LTToon3.Text = ""
                     Array.Copy(keep, LTGrp, keep.Length)
                     Config.LoadArrayToLTGrid()
                     Config.Tabbladen.SelectedIndex = 0
                 End Sub)
            CloseDialog()
        End Try
    End Sub
End Class
