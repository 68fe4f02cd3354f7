' Provides the Main form's helper routines: a licence-key generator and checker driven by a user
' name, an application key and an ampersand mask, machine identifiers read through WMI, a
' message-pumping wait, tone dialing from audio resources, clock setting from a list of NTP
' servers, and the second-alarm toggle. CreateKey and IsGoodKey only agree when both get the same
' application key, format and character set. Play_Alarm2 switches state on each call. Switching it
' on stops other modes, clears the occupation arrays, marks active groups and stations, sends
' station data and mixer bits, and loops the alarm sound. The next call undoes that and resumes
' polling.
Imports System.Net.Mail
Imports Alvas.Audio
Imports System.Drawing.Printing
Imports System.IO.Ports
Imports Microsoft.Win32
Imports System.Threading
Imports System.Data.OleDb
Imports System.Net.Sockets
Imports System.Management
Partial Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each "&amp;" is one key character, counted by CountAmpersands: the default mask gives 20
    ''' characters in groups of 4, the numeric mask 28 in groups of 4, the activation mask 25 in
    ''' groups of 5, and the check mask 8 in groups of 4.
    ''' </summary>
    Private Const DEFAULT_FORMAT As String = "&&&&-&&&&-&&&&-&&&&-&&&&"
    Private Const NUMMERIC_FORMAT As String = "&&&&-&&&&-&&&&-&&&&-&&&&-&&&&-&&&&"
    Private Const ACTIVATION_FORMAT As String = "&&&&&-&&&&&-&&&&&-&&&&&-&&&&&"
    Private Const NUMMERICCHK_FORMAT As String = "&&&&-&&&&"

    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' GetNTPTime tries the server names in this list from top to bottom.
    ''' </summary>
    Friend WithEvents NTPListBox As System.Windows.Forms.ListBox


    ''' <summary>
    ''' Finds the first power of two above Number, then walks down, writing 1 and subtracting
    ''' wherever the power fits. For 5, Max climbs to 8, giving "0101", and Val drops the leading
    ''' zero, returning "101". For 0 or a negative number the result is "0".
    ''' </summary>
    Private Function DecToBin(ByVal Number As Integer) As String

        Dim Result As String = ""
        Dim Max As Object = 1

        While Max <= Number
            Max *= 2
        End While

        While Max >= 1
            If Number >= Max Then
                Result &= "1"
                Number -= Max
            Else
                Result &= "0"
            End If

            Max /= 2
        End While

        Return Val(Result)

    End Function

    ''' <summary>
    ''' Shares the single MessBox form. When it is already visible, only its text and buttons change
    ''' and the current Tag is returned without waiting. Otherwise the call blocks until the dialog
    ''' closes and returns whatever its Tag then holds.
    ''' </summary>
    Public Function MessageboxShow(ByVal Message As String, ByVal No As Boolean, ByVal Ok As Boolean, ByVal Ja As Boolean) As String
        MessBox.Label1.Text = Message
        MessBox.NoButton.Visible = No
        MessBox.OkButton.Visible = Ok
        MessBox.JaButton.Visible = Ja

        If MessBox.Visible = False Then
            MessBox.ShowDialog()
        End If
        Return MessBox.Tag
    End Function

    ''' <summary>
    ''' Busy-waits until the clock passes start plus Msec, calling DoEvents each pass so the form
    ''' and other event handlers keep running during the wait. Any exception ends the wait silently,
    ''' and the function always returns 0.
    ''' </summary>
    Public Function WaitDoevents(ByVal Msec As Integer) As Integer
        Try
            Dim StartTime As Date = Now
            Dim EndTime As Date = StartTime.AddMilliseconds(Msec)
            While EndTime > Now
                System.Windows.Forms.Application.DoEvents()
            End While
        Catch ex As Exception

        End Try
    End Function

    Public Function GetHDSerial() As String

        Dim System As String
        Dim disk As ManagementObject
        Dim prop As PropertyData

        System = Environment.GetEnvironmentVariable("SystemDrive")
        ' Builds a WMI path such as Win32_LogicalDisk.DeviceID="C:" from the SystemDrive
        ' environment variable.
        disk = New ManagementObject("Win32_LogicalDisk.DeviceID=""" + System + """")
        prop = disk.Properties("VolumeSerialNumber")
        Return prop.Value.ToString

    End Function

    Public Function GetCPUId() As String

        Dim procsId As String = String.Empty
        Dim mc As ManagementClass = New ManagementClass("Win32_Processor")
        Dim mn As ManagementObjectCollection = mc.GetInstances()
        Dim temp As String = String.Empty

        For Each mo As ManagementObject In mn
            ' Only the first processor that reports a non-empty ProcessorID is kept, so
            ' multi-processor machines still yield a single value.
            If procsId = String.Empty Then
                procsId = mo.Properties("ProcessorID").Value.ToString()
            End If
        Next mo

        Return procsId

    End Function
    Public Function CreateKey(ByVal ApplicationKey As String, ByVal UserName As String, Optional ByVal sFormat As String = DEFAULT_FORMAT, Optional ByVal ValidCharacters As String = "0123456789ABCDEFGHJKLMNPQRSTUVWXYZ") As String
        Dim sKey As String = ""
        Dim Hash As String = ""
        Dim sUserName As String
        Dim UserChar As String
        Dim AppChar As String
        Dim TempChar As String = String.Empty
        Dim i As Integer
        Dim ii As Integer
        Dim iii As Integer

        ' Lowercasing and trimming make the key ignore case and surrounding spaces in the
        ' characters taken from the name, and an empty result raises error 1001 to the caller.
        sUserName = LCase(Trim(UserName))
        If Len(sUserName) = 0 Then
            Err.Raise(1001, , "Invalid Username")
            CreateKey = "ERROR"
            Exit Function
        End If

        For i = 1 To CountAmpersands(sFormat)
            ' Characters are taken cyclically starting at the second one: for the name "ab", i=1
            ' picks "b" and i=2 picks "a". An empty ApplicationKey makes the Mod divide by zero.
            UserChar = Mid(sUserName, i Mod Len(sUserName) + 1, 1)
            AppChar = Mid(ApplicationKey, i Mod Len(ApplicationKey) + 1, 1)
            ' Each XOR value lies in 1..Len(ValidCharacters), 1..34 with the default set. The
            ' second one uses the untrimmed UserName length, so outer spaces still change the key.
            ii = (Asc(AppChar) * i * Len(ApplicationKey) + 1) Mod Len(ValidCharacters) + 1
            UserChar = Chr(Asc(UserChar) Xor ii)
            ii = (Asc(AppChar) * i * Len(UserName) + 1) Mod Len(ValidCharacters) + 1
            UserChar = Chr(Asc(UserChar) Xor ii)
            ' The Mod keeps the index inside ValidCharacters, so every key character comes from
            ' that set.
            TempChar = (Asc(UserChar) Xor Asc(AppChar)) Mod Len(ValidCharacters) + 1
            sKey = sKey & Mid(ValidCharacters, TempChar, 1)
        Next
        ' Only the four known masks are grouped, in blocks of 4 or 5. For the default mask, iii
        ' runs 1, 5, 9, 13, 17 and gives five blocks, with the trailing dash cut below. Any other
        ' mask returns the characters with no dashes.
        If InStr(1, sFormat, "-") <> 0 And (sFormat = DEFAULT_FORMAT Or sFormat = NUMMERIC_FORMAT Or sFormat = NUMMERICCHK_FORMAT) Then
            For iii = 1 To CountAmpersands(sFormat) Step 4
                Hash = Hash & Mid(sKey, iii, 4) & "-"
            Next
            Hash = Strings.Left(Hash, Len(Hash) - 1)
        ElseIf InStr(1, sFormat, "-") <> 0 And sFormat = ACTIVATION_FORMAT Then
            For iii = 1 To CountAmpersands(sFormat) Step 5
                Hash = Hash & Mid(sKey, iii, 5) & "-"
            Next
            Hash = Strings.Left(Hash, Len(Hash) - 1)
        Else
            Hash = sKey
        End If

        Return Hash

    End Function

    Private Function CountAmpersands(ByVal Format As String) As Integer
        Dim i As Integer
        CountAmpersands = 0
        For i = 1 To Len(Format)
            If Mid(Format, i, 1) = "&" Then
                CountAmpersands = CountAmpersands + 1
            End If
        Next
    End Function

    ''' <summary>
    ''' Regenerates the key and compares it ignoring case and outer spaces in Key. An empty user
    ''' name lets CreateKey's error reach the caller.
    ''' </summary>
    Public Function IsGoodKey(ByVal ApplicationKey As String, ByVal UserName As String, ByVal Key As String, Optional ByVal sFormat As String = DEFAULT_FORMAT, Optional ByVal ValidCharacters As String = "0123456789ABCDEFGHJKLMNPQRSTUVWXYZ") As Boolean
        If LCase(Trim(Key)) = LCase(CreateKey(ApplicationKey, UserName, sFormat, ValidCharacters)) Then
            Return True
        Else
            Return False
        End If
    End Function


    Public Function DialTelNumber(ByVal Number As String) As Boolean
        Dim Digit As String
        ' The volume starts at three quarters of S.GetMax. It is raised one step per "Cannot Set
        ' Volume" failure and given up on at S.GetMax or on any other error.
        Dim StartVolume As Integer = S.GetMax * 0.75
        While True
            Try
                S.SetVolume(StartVolume)
                Exit While
            Catch ex As Exception
                If ex.Message = "Cannot Set Volume" Then
                    StartVolume += 1
                Else
                    Exit While
                End If
                If StartVolume >= S.GetMax Then
                    Exit While
                End If
            End Try
        End While
        ' Each digit, "*" or "#" plays its own resource for 500 ms while events keep running. A
        ' comma pauses 2 seconds with Thread.Sleep, which blocks the form, and any other character
        ' is skipped.
        For i As Integer = 1 To Len(Number)
            Digit = Mid$(Number, i, 1)
            Select Case Digit
                Case "0"
                    My.Computer.Audio.Play(My.Resources._0, AudioPlayMode.Background)
                    WaitDoevents(500)
                Case "1"
                    My.Computer.Audio.Play(My.Resources._1, AudioPlayMode.Background)
                    WaitDoevents(500)
                Case "2"
                    My.Computer.Audio.Play(My.Resources._2, AudioPlayMode.Background)
                    WaitDoevents(500)
                Case "3"
                    My.Computer.Audio.Play(My.Resources._3, AudioPlayMode.Background)
                    WaitDoevents(500)
                Case "4"
                    My.Computer.Audio.Play(My.Resources._4, AudioPlayMode.Background)
                    WaitDoevents(500)
                Case "5"
                    My.Computer.Audio.Play(My.Resources._5, AudioPlayMode.Background)
                    WaitDoevents(500)
                Case "6"
                    My.Computer.Audio.Play(My.Resources._6, AudioPlayMode.Background)
                    WaitDoevents(500)
                Case "7"
                    My.Computer.Audio.Play(My.Resources._7, AudioPlayMode.Background)
                    WaitDoevents(500)
                Case "8"
                    My.Computer.Audio.Play(My.Resources._8, AudioPlayMode.Background)
                    WaitDoevents(500)
                Case "9"
                    My.Computer.Audio.Play(My.Resources._9, AudioPlayMode.Background)
                    WaitDoevents(500)
                Case "*"
                    My.Computer.Audio.Play(My.Resources.s, AudioPlayMode.Background)
                    WaitDoevents(500)
                Case "#"
                    My.Computer.Audio.Play(My.Resources.p, AudioPlayMode.Background)
                    WaitDoevents(500)
                Case ","
                    Thread.Sleep(2000)
            End Select
            ' Sound is stopped and RingtoneAbort set after every character, so a tone never
            ' overlaps the next one. The function never assigns a result, so it returns False.
            My.Computer.Audio.Stop()
            RingtoneAbort = True
        Next
    End Function

    Public Function SystemBusy() As Boolean
        SystemBusy = False
        ' Stations are checked from 1 to MaxAB, and groups from 0 to MaxAB / 5.
        For AB As Integer = 1 To Val(Configuratie.MaxAB.Text)
            If O50V(AB) = True Then SystemBusy = True
            If OToestel(AB) = True Then SystemBusy = True
        Next
        ' The Integer loop bound rounds MaxAB / 5, so 240 stations check groups 0 to 48, the same
        ' range Play_Alarm2 clears in OGroup.
        For LSGRP As Integer = 0 To Val(Configuratie.MaxAB.Text) / 5
            If OGroup(LSGRP) = True Then SystemBusy = True
        Next

    End Function

    Public Function GetNTPTime() As String
        CurrentNTP = ""
        For i As Integer = 0 To NTPListBox.Items.Count - 1
            NTPTime = DNSIP.GetNTPTime(NTPListBox.Items(i))
            ' A year of 2000 or earlier counts as no answer, and the next server is tried. The
            ' first good time sets the system date and time, and the server name is returned, or
            ' an empty string if none answered.
            If NTPTime.Year > 2000 Then
                CurrentNTP = NTPListBox.Items(i)
                Today = NTPTime
                TimeOfDay = NTPTime
                Exit For
            End If
        Next
        Return CurrentNTP
    End Function

    Private Sub Play_Alarm2()

        ' Nothing happens while SendBusy or OntruimingFlag is set. The other active modes are
        ' ended through their own button handlers before the toggle.
        If SendBusy = True Then Return

        If Variabelen.OntruimingFlag = True Then Return
        If Variabelen.LestijdFlag = True Then LestijdKnop_MouseUp(Nothing, Nothing)
        If Variabelen.MuziekFlag = True Then MuziekKnop_MouseUp(Nothing, Nothing)
        If Variabelen.OmroepFlag = True Then
            Variabelen.OmroepFlag = False
            SpreekComKnop.Enabled = False
        End If
        If Variabelen.TelefoonFlag = True Then TelefoonKnop_MouseUp(Nothing, Nothing)
        ' Each call flips Alarm2Flag, so the same routine switches the second alarm on and off.
        If Variabelen.Alarm2Flag = False Then
            Variabelen.Alarm2Flag = True
        Else
            Variabelen.Alarm2Flag = False
        End If
        If Variabelen.Alarm2Flag = True Then
            MuziekComKnop.Enabled = False
            TelefoonComKnop.Enabled = False
            LestijdComKnop.Enabled = False
            DisconnectComKnop.Enabled = False
        Else
            If Configuratie.MaxMuziek.Checked = True Then MuziekComKnop.Enabled = True Else MuziekComKnop.Enabled = False
            If Configuratie.MaxTel.Checked = True Then TelefoonComKnop.Enabled = True Else TelefoonComKnop.Enabled = False
            LestijdComKnop.Enabled = True
            NoodComKnop.Enabled = True
        End If
        ' DoEvents repaints the changed buttons before polling stops and the slower hardware work
        ' starts.
        Application.DoEvents()
        Pollen(False)
        If Variabelen.Alarm2Flag = True Then
            My.Computer.Audio.Stop()
            RingtoneAbort = True
            For i As Integer = 1 To 240
                Variabelen.LokSelected(i) = False
            Next
            For i As Integer = 1 To 15
                Variabelen.GrpSelected(i) = False
            Next
            For i As Integer = 1 To 15
                Me.Controls("Groupnm" & Trim(Str(i))).BackColor = Color.Black
                Me.Controls("Groupnm" & Trim(Str(i))).ForeColor = Color.Orange
            Next
            CheckSelected()
            ' The counts cover indices 0 to 240 for stations and 0 to 48 for groups, i.e. MaxAB
            ' 240 and 240 / 5.
            Array.Clear(OToestel, 0, 241)
            Array.Clear(ToestelMute, 0, 241)
            Array.Clear(O50V, 0, 241)
            Array.Clear(OGroup, 0, 49)

            For LSGRP As Integer = 1 To Val(Configuratie.MaxAB.Text) / 5
                ' Group LSGRP is read from grid row LSGRP - 1, and the grid stores the flag as the
                ' text "True".
                If Configuratie.LSGrpGrid.Item("GRActive", LSGRP - 1).Value = "True" Then OGroup(LSGRP) = True
            Next

            Dim RowIndex As Integer = -1
            For AB As Integer = 1 To Val(Configuratie.MaxAB.Text)
                ' Searches for the row whose first cell holds station AB. If no row matches,
                ' RowIndex is left at RowCount when the loop ends.
                For RowIndex = 0 To Configuratie.ABData.RowCount - 1
                    If Configuratie.ABData.Item(0, RowIndex).Value = AB Then Exit For
                Next
                ' A station is set in O50V only when it is active and Haak returns False for it.
                If (Configuratie.ABData.Item("AbActive", RowIndex).Value = "True") And (Haak(Configuratie.ABData.Item(0, RowIndex).Value) = False) Then O50V(Configuratie.ABData.Item(0, RowIndex).Value) = True
            Next


            ' SendABData is called once per index up to MaxAB / 10, for example 24 times for 240
            ' stations.
            For i As Integer = 1 To Val(Configuratie.MaxAB.Text) / 10
                SendABData(i)
            Next
            WaitDoevents(50)
            ' Both mixer bits are set first and then sent together by CpuSend.
            Variabelen.SerCardBits.SetPcToMixer = True
            Variabelen.SerCardBits.SetMixerTo50V = True
            Variabelen.SerCardBits.CpuSend()
            Try
                WaitDoevents(100)
                While True
                    Try
                        ' Failed attempts raise the SecondAlarmTrack control's own value, so the
                        ' higher volume stays in the configuration control after this call.
                        S.SetVolume(Configuratie.SecondAlarmTrack.Value)
                        Exit While
                    Catch ex As Exception
                        If ex.Message = "Cannot Set Volume" Then
                            Configuratie.SecondAlarmTrack.Value += 1
                        Else
                            Exit While
                        End If
                        If Configuratie.SecondAlarmTrack.Value >= S.GetMax Then
                            Exit While
                        End If
                    End Try
                End While
                WaitDoevents(100)
                ' The file loops until My.Computer.Audio.Stop is called. A failure here is
                ' shown, and the timer is still configured.
                My.Computer.Audio.Play(Configuratie.SecondAlarm.Text, AudioPlayMode.BackgroundLoop)
            Catch
                If Not MessBox.Visible = True Then MessageboxShow("Het is niet mogelijk om het alarmsignaal hoorbaar te maken" & vbCrLf & "Mogelijk kan het bestand niet gevonden worden.", False, True, False)
            End Try
            If Configuratie.Alarm2TimerActief.Checked = True Then
                ' Alarm2Tijd is in seconds and the timer in milliseconds, so 30 gives an interval
                ' of 30000.
                Alarm2Timer.Interval = Configuratie.Alarm2Tijd.Value * 1000
                Alarm2Timer.Enabled = True
            Else
                Alarm2Timer.Enabled = False
            End If
        Else
            ' The off path reverses the on path: it stops the timer and sound, restores
            ' MainVolume, clears the mixer and the arrays, switches all cards off, and resumes
            ' polling last.
            Alarm2Timer.Enabled = False
            My.Computer.Audio.Stop()
            RingtoneAbort = True
            S.SetVolume(Variabelen.MainVolume)
            WaitDoevents(50)
            Variabelen.SerCardBits.ClrAllMixer()
            Variabelen.SerCardBits.CpuSend()
            Array.Clear(OToestel, 0, 241)
            Array.Clear(ToestelMute, 0, 241)
            Array.Clear(O50V, 0, 241)
            Array.Clear(OGroup, 0, 49)
            Variabelen.SerCardBits.SetAllCardsOff()
            WaitDoevents(50)
            O50V_Occupied = False
            Pollen(True)
        End If
    End Sub
End Class
