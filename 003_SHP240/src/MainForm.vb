' Startup handler for the main control form. It sets the master volume and copies it onto every
' volume slider of Configuratie, lays out the 30 classroom tiles and 15 group tiles at even
' spacing, and attaches mouse handlers to controls chosen by their name prefix. It then fills the
' COM port list, loads the configuration grids, builds per-bell-time patterns for classrooms and
' groups, and sets tile captions and icons from those grids. Last, it opens SerialPort1, may run
' the splash-screen system check, pushes the initial pattern to the cards and polls them.
' StartUpFlag is True from the start and is cleared only on the final line, so the early exit
' after a failed port open leaves it True.
Imports System.Net.Sockets
Imports System.ComponentModel
Imports WMPLib
Imports System.Threading
Imports System.Threading.Thread
Imports System.ServiceProcess
Imports WAV_Player_Recorder

Partial Class Main
	Inherits System.Windows.Forms.Form
    Public Sub MainForm_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' als MainFormeerst geladen wordt moet de naam van de Sound cards verkregen worden
        Dim GrpBoxMinLeft, GrpBoxMaxLeft, i, p, extent As Integer
        Dim ctrl As Control
        Dim GroepGebruikt As Boolean
        Soundcards() 'in Module Alvasx ;Soundcards.vb
        ' Without this, a BackgroundWorker or serial event that touches a control raises an
        ' InvalidOperationException.
        CheckForIllegalCrossThreadCalls = False  'anders kun je niet werken met multithreaded
        StartUpFlag = True

        CheckRegistration() 'issue new or old licence

        SplashScreen.Show()
        SplashScreen.Refresh()

        ' First we need to get the "Master" volume
        MainVolume = Mixer.GetVolume()
        ' Retries until the mixer accepts a level. On "Cannot Set Volume" the level is raised by
        ' one step. The loop ends at the first successful set, on any other error, or once
        ' MainVolume reaches the mixer maximum.
        Do
            Try
                Mixer.SetVolume(MainVolume)
                Exit Do
            Catch e As Exception
                If e.Message = "Cannot Set Volume" Then
                    MainVolume = MainVolume + 1
                Else
                    Exit Do
                End If
                ' Only reached after the "Cannot Set Volume" branch, because any other error has
                ' already left the loop.
                If MainVolume >= Mixer.GetMax() Then
                    Exit Do
                End If
            End Try


        Loop

        ' Set the track to the value of the volume
        ' Make sure the "max" is the same as the Mixer's.

        Configuratie.WRTrack.Maximum = Mixer.GetMax()

        ' Int truncates a tenth of the mixer range, so a maximum of 65535 gives ticks every 6553
        ' steps, ten intervals across the slider.
        Configuratie.WRTrack.TickFrequency = Int(Mixer.GetMax() / 10)

        ' Maximum is set before Value on each slider because a TrackBar rejects a Value outside
        ' its current range.
        Configuratie.WRTrack.Value = MainVolume

        Configuratie.GrpTrack.Maximum = Mixer.GetMax()

        Configuratie.GrpTrack.TickFrequency = Int(Mixer.GetMax() / 10)

        Configuratie.GrpTrack.Value = MainVolume

        Configuratie.LokTrack.Maximum = Mixer.GetMax()

        Configuratie.LokTrack.TickFrequency = Int(Mixer.GetMax() / 10)

        Configuratie.LokTrack.Value = MainVolume

        Configuratie.SecondAlarmTrack.Maximum = Mixer.GetMax()

        Configuratie.SecondAlarmTrack.TickFrequency = Int(Mixer.GetMax() / 10)

        Configuratie.SecondAlarmTrack.Value = MainVolume

        Configuratie.TelefoonTrack.Maximum = Mixer.GetMax()

        Configuratie.TelefoonTrack.TickFrequency = Int(Mixer.GetMax() / 10)

        Configuratie.TelefoonTrack.Value = MainVolume

        Configuratie.SlowhoopTrack.Maximum = Mixer.GetMax()

        Configuratie.SlowhoopTrack.TickFrequency = Int(Mixer.GetMax() / 10)

        Configuratie.SlowhoopTrack.Value = MainVolume

        Configuratie.LT1Track.Maximum = Mixer.GetMax()

        Configuratie.LT1Track.TickFrequency = Int(Mixer.GetMax() / 10)

        Configuratie.LT1Track.Value = MainVolume

        Configuratie.LT2Track.Maximum = Mixer.GetMax()

        Configuratie.LT2Track.TickFrequency = Int(Mixer.GetMax() / 10)

        Configuratie.LT2Track.Value = MainVolume

        Configuratie.LT3Track.Maximum = Mixer.GetMax()

        Configuratie.LT3Track.TickFrequency = Int(Mixer.GetMax() / 10)

        Configuratie.LT3Track.Value = MainVolume

        Configuratie.LT4Track.Maximum = Mixer.GetMax()

        Configuratie.LT4Track.TickFrequency = Int(Mixer.GetMax() / 10)

        Configuratie.LT4Track.Value = MainVolume

        Configuratie.LT5Track.Maximum = Mixer.GetMax()

        Configuratie.LT5Track.TickFrequency = Int(Mixer.GetMax() / 10)

        Configuratie.LT5Track.Value = MainVolume

        Configuratie.LT6Track.Maximum = Mixer.GetMax()

        Configuratie.LT6Track.TickFrequency = Int(Mixer.GetMax() / 10)

        Configuratie.LT6Track.Value = MainVolume

        For p = 1 To 6
            ' The six LT volumes are read back from the mixer rather than copied from MainVolume.
            LTVolume(p) = Mixer.GetVolume()
        Next

        PretoneVolume = MainVolume

        CallToneVolume = MainVolume

        ' The form covers the whole primary screen, anchored at its top-left corner.
        Me.Height = My.Computer.Screen.Bounds.Height
        Me.Width = My.Computer.Screen.Bounds.Width
        Me.Location = New Point(0, 0)


        GrpBoxMinLeft = GroupPic1.Left

        GrpBoxMaxLeft = GroupPic15.Left

        ' Fifteen tiles give fourteen gaps; the Double quotient is rounded into an Integer, e.g.
        ' GroupPic1 at 10 and GroupPic15 at 715 give 705/14 = 50.36, so extent 50.
        extent = (GrpBoxMaxLeft - GrpBoxMinLeft) / 14


        ' The three pointers sit on the ruler at their threshold values counted in pixels from
        ' Ruler.Left plus 6.
        Configuratie.PointerLow.Left = OpenLine + Configuratie.Ruler.Left + 6

        Configuratie.PointerMiddle.Left = HookTreshHold + Configuratie.Ruler.Left + 6

        Configuratie.PointerHigh.Left = ShortLine + Configuratie.Ruler.Left + 6

        ' Each pass places tile i+1 from tile i, so the order must be ascending; tiles 1 and 16
        ' keep their designer positions and anchor the two classroom rows (1 to 15 and 16 to 30).
        For i = 1 To 14


            Controls("Loknr" & Trim(Str(i + 1))).Left = Controls("Loknr" & Trim(Str(i))).Left + extent

            Controls("LokPic" & Trim(Str(i + 1))).Left = Controls("LokPic" & Trim(Str(i))).Left + extent

            Controls("Loknm" & Trim(Str(i + 1))).Left = Controls("Loknm" & Trim(Str(i))).Left + extent

            Controls("MutePic" & Trim(Str(i + 1))).Left = Controls("MutePic" & Trim(Str(i))).Left + extent

            Controls("Loknr" & Trim(Str(i + 16))).Left = Controls("Loknr" & Trim(Str(i + 15))).Left + extent

            Controls("LokPic" & Trim(Str(i + 16))).Left = Controls("LokPic" & Trim(Str(i + 15))).Left + extent

            Controls("Loknm" & Trim(Str(i + 16))).Left = Controls("Loknm" & Trim(Str(i + 15))).Left + extent

            Controls("MutePic" & Trim(Str(i + 16))).Left = Controls("MutePic" & Trim(Str(i + 15))).Left + extent

            Controls("GroupPic" & Trim(Str(i + 1))).Left = Controls("GroupPic" & Trim(Str(i))).Left + extent

            Controls("Groupnm" & Trim(Str(i + 1))).Left = Controls("Groupnm" & Trim(Str(i))).Left + extent

        Next i

        ' LokPic and MutePic share the classroom handlers, while Loknm, Groupnm, Loknr, CallerNr
        ' and CallerName all share Loknm_MouseDown.
        For Each ctrl In Controls

            ' InStr returns a position, and any non-zero value counts as True, so TelNum may
            ' appear anywhere in the name, unlike the prefix tests below.
            If InStr(ctrl.Name, "TelNum") Then
                AddHandler ctrl.MouseDown, AddressOf TelKnoppen_MouseDown
                AddHandler ctrl.MouseUp, AddressOf TelKnoppen_MouseUp
            End If
            If Strings.Right(ctrl.Name, 7) = "ComKnop" Then
            End If
            If Strings.Left(ctrl.Name, 6) = "SPKnop" Then
                AddHandler ctrl.MouseDown, AddressOf SPKnoppen_MouseDown
                AddHandler ctrl.MouseUp, AddressOf SPKnoppen_MouseUp
            End If
            If Strings.Left(ctrl.Name, 6) = "LokPic" Then
                AddHandler ctrl.MouseDown, AddressOf Classroom_MouseDown
                AddHandler ctrl.MouseUp, AddressOf Classroom_MouseUp
            End If
            If Strings.Left(ctrl.Name, 5) = "Loknm" Then
                AddHandler ctrl.MouseDown, AddressOf Loknm_MouseDown
            End If
            If Strings.Left(ctrl.Name, 7) = "Groupnm" Then
                AddHandler ctrl.MouseDown, AddressOf Loknm_MouseDown
            End If
            If Strings.Left(ctrl.Name, 5) = "Loknr" Then
                AddHandler ctrl.MouseDown, AddressOf Loknm_MouseDown
            End If
            If Strings.Left(ctrl.Name, 8) = "CallerNr" Then
                AddHandler ctrl.MouseDown, AddressOf Loknm_MouseDown
            End If
            If Strings.Left(ctrl.Name, 10) = "CallerName" Then
                AddHandler ctrl.MouseDown, AddressOf Loknm_MouseDown
            End If
            If Strings.Left(ctrl.Name, 9) = "CallerPic" Then
                AddHandler ctrl.Click, AddressOf CallerPic_click
                AddHandler ctrl.MouseDown, AddressOf CallerPic_MouseDown
                AddHandler ctrl.MouseUp, AddressOf CallerPic_MouseUp
            End If
            If Strings.Left(ctrl.Name, 8) = "GroupPic" Then
                AddHandler ctrl.MouseDown, AddressOf Group_MouseDown
                AddHandler ctrl.MouseUp, AddressOf Group_MouseUp
            End If

            If Strings.Left(ctrl.Name, 7) = "MutePic" Then
                AddHandler ctrl.MouseDown, AddressOf Classroom_MouseDown
                AddHandler ctrl.MouseUp, AddressOf Classroom_MouseUp
            End If
        Next


        ' Both completion handlers are attached once here.
        AddHandler Calltone.RunWorkerCompleted, AddressOf CallTone_RunWorkerCompleted
        AddHandler PlayLestijd.RunWorkerCompleted, AddressOf PlayLestijd_RunWorkerCompleted


        'We gaan de namen bepalen van de Com poorten

        For i = 255 To 1 Step -1
            ' ComArray is indexed by port number, so COM7 lands in slot 7 whatever order the ports
            ' are found in.
            If My.Computer.Ports.SerialPortNames.Contains("COM" & Trim(Str(i))) Then
                ComArray(i) = "COM" & i.ToString

            End If

        Next

        ' The leading empty entry lets the dropdown show no selected port; the ports follow in
        ' ascending number order.
        Configuratie.RSPort.Items.Add("")

        For i = 1 To 255

            If ComArray(i) <> vbNullString Then
                Configuratie.RSPort.Items.Add(ComArray(i))
            End If
        Next


        For i = 1 To 30
            ' These arrays are 1-based caches of the picture controls, used below in place of
            ' repeated name lookups.
            LokImageArray(i) = Controls("LokPic" & Trim(Str(i)))
        Next

        For i = 1 To 15
            GrpImageArray(i) = Controls("GroupPic" & Trim(Str(i)))
        Next

        For i = 1 To 6
            CallerImageArray(i) = Controls("CallerPic" & Trim(Str(i)))
        Next

        ' Row 0 of the group grid is seeded before LoadConfig runs.
        Configuratie.GrpDescrpGrid.RowCount = Val(Configuratie.MaxGrp.Text)

        Configuratie.GrpDescrpGrid.Item(0, 0).Value = "1"

        Configuratie.GrpDescrpGrid.Item(1, 0).Value = "A.O."

        Configuratie.LoadConfig()

        ' laad eerst de grid van de lestijden om deze in het TimerVerwerk te kunnen gebruiken
        Configuratie.LoadLestijden()

        Configuratie.LoadArrayToLTGrid()

        ' The current minute is stored as two digits.
        MinuteChange = Format(TimeOfDay, "mm")

        ' Bepaal de grootte van de data en Group Grid
        CheckSelected()


        Configuratie.LoadABGrid()

        Configuratie.LoadLSGrpGrid()

        Configuratie.ABData.RowCount = Val(Configuratie.MaxAB.Text)

        ' Val returns a Double that is rounded into RowCount, e.g. MaxAB 60 gives 12 group rows.
        Configuratie.LSGrpGrid.RowCount = Val(Configuratie.MaxAB.Text) / 5

        Dim TijdServers() As String

        ' Create array

        TijdServers = Split(My.Computer.FileSystem.ReadAllText(Application.StartupPath + "\Time servers.txt"), vbCrLf)
        ' Display results.
        Dim f As Integer
        ' Each CRLF-separated line becomes one list entry, so a trailing CRLF adds an empty last
        ' item.
        For f = 0 To TijdServers.Length - 1
            NTPListBox.Items.Add(TijdServers(f))
        Next

        ' Clears the first 241 elements of LTBitPatternClass in storage order; LTBitPatterngroup
        ' is not cleared here.
        Array.Clear(LTBitPatternClass, 0, 241)

        For i = 1 To 6

            For p = 0 To Val(Configuratie.MaxAB.Text) - 1

                ' A classroom joins bell time i only when both its LT column and AbActive are
                ' ticked, and it is stored at its ABPos value, not at its grid row.
                If Configuratie.ABData.Item("LT" & Trim(Str(i)), p).Value = True And Configuratie.ABData.Item("AbActive", p).Value = True Then
                    LTBitPatternClass(i, Configuratie.ABData.Item("ABPos", p).Value) = True
                End If

            Next p

            For p = 0 To Val(Configuratie.MaxAB.Text) / 5 - 1

                If Configuratie.LSGrpGrid.Item("LTG" & Trim(Str(i)), p).Value = True And Configuratie.LSGrpGrid.Item("GRActive", p).Value = True Then
                    ' Grid rows are 0-based while group numbers start at 1, hence p + 1.
                    LTBitPatterngroup(i, p + 1) = True
                End If

            Next p

        Next i

        ' Set all textboxes and labels in groupBox to zero
        For i = 1 To 30
            ' Tile i shows grid row i - 1 + 30 * PageCounter, e.g. page 1, tile 5 shows row 34.
            ' Column 1 decides whether the tile is filled, and columns 2 and 3 supply the number
            ' and the name.
            If i <= Val(Configuratie.MaxAB.Text) Then
                If i > Val(Configuratie.MaxAB.Text) Or Configuratie.ABData.Item(1, i + (30 * PageCounter) - 1).Value = False Then

                    Controls("Loknr" & Trim(Str(i))).Text = ""
                    Controls("Loknm" & Trim(Str(i))).Text = ""
                    LokImageArray(i).Image = Nothing
                Else
                    Controls("Loknr" & Trim(Str(i))).Text = Configuratie.ABData.Item(2, i - 1 + (30 * PageCounter)).Value
                    Controls("Loknm" & Trim(Str(i))).Text = Configuratie.ABData.Item(3, i - 1 + (30 * PageCounter)).Value
                    LokImageArray(i).Image = My.Resources.telefoon
                End If
            Else
                Controls("Loknr" & Trim(Str(i))).Text = ""
                Controls("Loknm" & Trim(Str(i))).Text = ""
                LokImageArray(i).Image = Nothing
            End If

        Next i

        For i = 1 To 15

            ' Groups above MaxGrp are blanked; the loop below overrides these captions and icons
            ' again.
            If i > Val(Configuratie.MaxGrp.Text) Then
                Controls("Groupnm" & Trim(Str(i))).Text = ""
                GrpImageArray(i).Image = Nothing
            Else
                Controls("Groupnm" & Trim(Str(i))).Text = Configuratie.GrpDescrpGrid.Item(1, i - 1).Value
                GrpImageArray(i).Image = My.Resources.loudspeaker

            End If
        Next i

        ' Set the grouppictures


        For i = 1 To 15
            ' A group keeps its icon only if at least one classroom ticks its OGR column or one
            ' loudspeaker group ticks its GR column, and it is within MaxGrp.
            GroepGebruikt = False
            For p = 0 To Val(Configuratie.MaxAB.Text) - 1
                If Configuratie.ABData.Item("OGR" & Trim(Str(i)), p).Value = True Then
                    GroepGebruikt = True

                End If
            Next p
            For p = 0 To Val(Configuratie.MaxAB.Text) / 5 - 1

                If Configuratie.LSGrpGrid.Item("GR" & Trim(Str(i)), p).Value = True Then
                    GroepGebruikt = True
                End If

            Next p


            If GroepGebruikt = False Or i > Val(Configuratie.MaxGrp.Text) Then

                GrpImageArray(i).Image = Nothing
                Controls("Groupnm" & Trim(Str(i))).Text = ""
            Else

                GrpImageArray(i).Image = My.Resources.loudspeaker
                Controls("Groupnm" & Trim(Str(i))).Text = Configuratie.GrpDescrpGrid.Item(1, i - 1).Value

            End If
        Next i


        ' Vooral bij het opkomen van het programma al de handsets in rust zetten

        For i = 0 To 240

            ' -1 marks handset slots 0 to 240 as idle in all three tables.
            OffHookTabel(i) = -1

            OnlineTabel(i) = -1

            AutoAnswerTimer(i) = -1

        Next i

        ' *************************** aan Com poort nummer en nummer 2 Stopbits
        Try
            SerialPort1.Open()
            ' Reads and discards whatever is already waiting in the receive buffer (Mono's ReadExisting
            ' times out on an empty one).
            If SerialPort1.BytesToRead > 0 Then SerialPort1.ReadExisting()
        Catch ex As Exception
            SplashScreen.Close()

            MessageboxShow("De communicatiepoort kan niet geopend worden" & vbCrLf & "Wilt U het programma beëindigen", True, 0, 1)

            ' MessBox.Tag holds the answer once the dialog returns; with any answer but "Ja"
            ' startup continues with the port closed.
            If MessBox.Tag = "Ja" Then
                Application.Exit()
                Exit Sub
            End If

        End Try



        ' Slots 0 to 288 start with no configuration error and with AnalogDigital at -100.
        For p = 0 To 288 ' bitpattern for relays
            ConfigError(p) = False
            AnalogDigital(p) = -100
        Next p

        ' Equality binds tighter than And, so the test reads SystemCheck and (StartupCheck = True)
        ' and an open port. In that case the splash runs the check and the loop waits until it
        ' hides itself; otherwise the splash simply shows for three seconds.
        If Configuratie.SystemCheck.Checked And Configuratie.StartupCheck.Checked = True And SerialPort1.IsOpen Then


            SplashScreen.Height = 275
            SplashScreen.Doit()

            Do While SplashScreen.Visible = True

            Loop


        Else
            Threading.Thread.Sleep(3000)

            SplashScreen.Close()
        End If


        SetOrganisatie() 'controle scherm boven aanpassen

        WaitDoevents(50)

        ' SendInitPatroon sends the pattern array that CalcInitPatroon fills, so these two calls
        ' must stay in this order.
        CalcInitPatroon() 'vul bittpatroon array

        SendInitPatroon() 'zet actuele status karakters op alle kaarten

        SerCardBits.SetAllCardsOff() ' Zet de huidige status naar off alleen als tussen de verborgen vensters voor status informatie

        Pollen(True) 'status van kaarten uitlezen

        PaginaNr.Text = "1"

        ' The telephone and music buttons follow their Configuratie checkboxes.
        If Configuratie.MaxTel.Checked = True Then
            TelefoonComKnop.Enabled = True
        Else
            TelefoonComKnop.Enabled = False
        End If

        If Configuratie.MaxMuziek.Checked = True Then
            MuziekComKnop.Enabled = True
        Else
            MuziekComKnop.Enabled = False
        End If

        ' LastPage is a 0-based page index with 30 tiles per page, e.g. MaxAB 75 passes only the
        ' 30 and 60 tests, giving LastPage 2.
        LastPage = 0

        'bepaal de laatste pagina

        If Val(Configuratie.MaxAB.Text) > 30 Then LastPage = 1
        If Val(Configuratie.MaxAB.Text) > 60 Then LastPage = 2
        If Val(Configuratie.MaxAB.Text) > 90 Then LastPage = 3
        If Val(Configuratie.MaxAB.Text) > 120 Then LastPage = 4
        If Val(Configuratie.MaxAB.Text) > 150 Then LastPage = 5
        If Val(Configuratie.MaxAB.Text) > 180 Then LastPage = 6
        If Val(Configuratie.MaxAB.Text) > 210 Then LastPage = 7

        PlayAudio.Init("YOUR-ALVAS-AUDIO-LICENSE-KEY")

        If Configuratie.Atom2.Checked Then
            ' The NTP worker starts only when Atom2 is ticked and the worker is not already
            ' running.
            If NTPBackgroundWorker.IsBusy <> True Then
                ' Start the asynchronous operation.
                NTPBackgroundWorker.RunWorkerAsync()
            End If
        End If

        ' The connection timer starts only after the cards have been initialised and polled.
        CheckConTimer.Enabled = True
        ' Clearing the flag last marks startup as complete for the rest of the program.
        StartUpFlag = False
    End Sub
End Class
