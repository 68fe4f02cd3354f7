Imports System
Imports System.DateTime
Imports System.Math
Imports System.Management
Imports System.Windows.Forms
Imports System.Drawing

Partial Public Class Configuratie
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads Config.Dat one field at a time, so the reads must stay in the exact order the file was
    ''' written. If the file is missing, the controls keep their current values. If any read or
    ''' conversion fails, loading stops there, and the fields already read stay applied.
    ''' </summary>
    Public Sub LoadConfig()

        Dim m As String = ""
        Dim c As Integer = 0
        Dim i As Integer = 0
        Dim cnt As Integer = 0

        ' The file number is taken before the existence check. It goes unused when the file is
        ' missing.
        Dim W_File As Integer = FreeFile()
        If My.Computer.FileSystem.FileExists(Application.StartupPath & "\Config.Dat") Then
            FileOpen(W_File, Application.StartupPath & "\Config.Dat", OpenMode.Input, OpenAccess.Default, OpenShare.Shared)
            Try
                Input(W_File, m) '1 fetch variable for Talk_Button, Trows an exception if file is corrupt
                ' Every flag field treats anything other than "#FALSE#" as true, including an
                ' empty field.
                If m = "#FALSE#" Then Talk_Button.Checked = False Else Talk_Button.Checked = True
                Input(W_File, m) '2 fetch variable
                ' Quotes are stored as Chr(129) and turned back into Chr(34) here, because Input
                ' treats a double quote as a field delimiter.
                m = Replace(m, Chr(129), Chr(34))
                Organisatie.Text = m
                Input(W_File, m) '3 fetch variable for Ringing_Signal
                ' A value outside 1 to 6 leaves all LTDef options as they were.
                If m = "1" Then LTDef1.Checked = True
                If m = "2" Then LTDef2.Checked = True
                If m = "3" Then LTDef3.Checked = True
                If m = "4" Then LTDef4.Checked = True
                If m = "5" Then LTDef5.Checked = True
                If m = "6" Then LTDef6.Checked = True
                Input(W_File, m) '4 fetch variable
                m = Replace(m, Chr(129), Chr(34))
                ' An empty stored call tone keeps the tone already shown.
                If m <> "" Then CallTone.Text = m
                Input(W_File, m) ''5 fetch variable for Maximale Adasbussen
                MaxAB.Text = m
                LastPage = 0
                ' LastPage goes up by one for every full 30 past 30, and stops at 7. For example,
                ' 30 gives 0, 31 gives 1, 95 gives 3, and anything above 210 gives 7. Text that is
                ' not a number gives 0.
                If Val(MaxAB.Text) > 30 Then LastPage = 1
                If Val(MaxAB.Text) > 60 Then LastPage = 2
                If Val(MaxAB.Text) > 90 Then LastPage = 3
                If Val(MaxAB.Text) > 120 Then LastPage = 4
                If Val(MaxAB.Text) > 150 Then LastPage = 5
                If Val(MaxAB.Text) > 180 Then LastPage = 6
                If Val(MaxAB.Text) > 210 Then LastPage = 7

                Input(W_File, m) '6 fetch variable for Maximaal aantal groepen
                MaxGrp.Text = m
                ' There are 15 fixed group images. Groups up to MaxGrp show the loudspeaker, and
                ' the rest are cleared.
                For cnt = 1 To 15
                    If cnt <= Val(MaxGrp.Text) Then
                        GrpImageArray(cnt).Image = My.Resources.loudspeaker
                    Else
                        GrpImageArray(cnt).Image = Nothing
                    End If
                Next
                GrpDescrpGrid.RowCount = Val(MaxGrp.Text)
                ' The first column numbers the rows from 1 as text.
                For i = 0 To GrpDescrpGrid.RowCount - 1
                    Me.GrpDescrpGrid.Item(0, i).Value = Trim(Str(i + 1))
                Next
                Input(W_File, m) '7 fetch variable for Maximaal aantal Lijntoestellen
                MaxLT.Text = m
                Input(W_File, m) '8 fetch variable for Muziek_actief
                ' This also sets the music button on the main form, so both forms follow the
                ' stored setting.
                If m = "#FALSE#" Then
                    MaxMuziek.Checked = False
                    Main.MuziekComKnop.Enabled = False
                Else
                    MaxMuziek.Checked = True
                    Main.MuziekComKnop.Enabled = True
                End If
                Input(W_File, m) '9 fetch variable for Telefoon_actief
                ' Turning the phone off disables both R options of all six LT stations.
                If m = "#FALSE#" Then
                    MaxTel.Checked = False
                    Main.TelefoonComKnop.Enabled = False
                    LT1R1.Enabled = False
                    LT1R2.Enabled = False
                    LT2R1.Enabled = False
                    LT2R2.Enabled = False
                    LT3R1.Enabled = False
                    LT3R2.Enabled = False
                    LT4R1.Enabled = False
                    LT4R2.Enabled = False
                    LT5R1.Enabled = False
                    LT5R2.Enabled = False
                    LT6R1.Enabled = False
                    LT6R2.Enabled = False
                Else
                    MaxTel.Checked = True
                    Main.TelefoonComKnop.Enabled = True
                    LT1R1.Enabled = True
                    LT1R2.Enabled = True
                    LT2R1.Enabled = True
                    LT2R2.Enabled = True
                    LT3R1.Enabled = True
                    LT3R2.Enabled = True
                    LT4R1.Enabled = True
                    LT4R2.Enabled = True
                    LT5R1.Enabled = True
                    LT5R2.Enabled = True
                    LT6R1.Enabled = True
                    LT6R2.Enabled = True
                End If
                Input(W_File, m) '11 fetch variable for Atom_Clock
                If m = "1" Then Atom1.Checked = True
                If m = "2" Then Atom2.Checked = True
                ' Both NTP fields are read and thrown away. They still have to be read so that
                ' every later field lines up with its position.
                Input(W_File, m) '12 fetch variable NTP_Site
                Input(W_File, m) '13 fetch variable Backup_NTP
                Input(W_File, m) '14 fetch variable for PIN
                PIN.Text = ""
                ' Each PIN character is stored as Chr(250 - code), and the same formula turns it
                ' back. For example, "1" (49) is stored as Chr(201), and 250 - 201 gives 49 again.
                For c = 1 To Len(m)
                    PIN.Text = PIN.Text & Chr(255 - Asc(Mid(m, c, 1)) - 5)
                Next
                ' Bare digits 1 to 4 become COM names. Any other text is passed through unchanged.
                Input(W_File, m) '16 fetch variable for serial port RS232
                If m = "1" Then m = "COM1"
                If m = "2" Then m = "COM2"
                If m = "3" Then m = "COM3"
                If m = "4" Then m = "COM4"
                ' A failed assignment only skips the port setting. The rest of the file still
                ' loads.
                Try
                    RSPort.Text = m
                Catch ex As Exception

                End Try
                Input(W_File, m) '17 fetch variable for writing WAV files
                If m = "#FALSE#" Then
                    WRTactive.Checked = False
                Else
                    WRTactive.Checked = True
                End If
                Input(W_File, m) '18 fetch variable for WAV Interval
                ' The string is converted to the control's value type implicitly. A value outside
                ' the control's range throws, and the fields after it are then not loaded.
                WRTinterval.Value = m
                Input(W_File, m) '19 fetch variable for Writing wav bestand
                WRTbestand.Text = m
                Input(W_File, m) '20 fetch variable for Pretone 
                PreTone.Text = m
                Input(W_File, m) '21 fetch variable for play Pretoon VR-toon 
                If m = "#FALSE#" Then
                    VrToon.Checked = False
                Else
                    VrToon.Checked = True
                End If
                Input(W_File, m) '22 fetch variable for Systemcheck  
                If m = "#FALSE#" Then
                    SystemCheck.Checked = False
                Else
                    SystemCheck.Checked = True
                End If
                Input(W_File, m) '23 fetch variable for Startup_Systemcheck    
                If m = "#FALSE#" Then
                    StartupCheck.Checked = False
                Else
                    StartupCheck.Checked = True
                End If
                Input(W_File, m) '24 fetch variable for Periodcheck     
                If m = "#FALSE#" Then
                    PeriodCheck.Checked = False
                Else
                    PeriodCheck.Checked = True
                End If
                Input(W_File, m) '25 fetch variable for Periodcheck_begintijd  
                PeriodCheckTime.Value = m
                Input(W_File, m) '26 fetch variable for  Check-bij-afsluiten
                If m = "#FALSE#" Then
                    CheckQuitConfig.Checked = False
                Else
                    CheckQuitConfig.Checked = True
                End If
                Input(W_File, m) '27 fetch variable for Gemeenschappelijke_oproep
                If m = "#FALSE#" Then
                    GemOprCheck.Checked = False
                Else
                    GemOprCheck.Checked = True
                End If
                Input(W_File, m) '28 fetch variable for Open_Line
                OpenLine = m
                Input(W_File, m) '29 fetch variable for Hook_TreshHold
                HookTreshHold = m
                Input(W_File, m) '30 fetch variable for Shortline
                ShortLine = m
                ' The pointers sit at their value in pixels from the ruler's left edge plus 6. For
                ' example, OpenLine 40 with Ruler.Left 100 puts PointerLow at 146. The assignments
                ' above throw on text that is not numeric, which ends the load.
                PointerLow.Left = OpenLine + Ruler.Left + 6
                PointerMiddle.Left = HookTreshHold + Ruler.Left + 6
                PointerHigh.Left = ShortLine + Ruler.Left + 6
                Input(W_File, m) '31 fetch variable for Hardware_Version
                If m = "#FALSE#" Then
                    Toestel2.Checked = False
                Else
                    Toestel2.Checked = True
                End If
                Input(W_File, m) '32 fetch variable for WR_Tracker
                WRTrack.Value = m
                Input(W_File, m) '33 fetch variable for GRP_Tracker
                GrpTrack.Value = m
                ' The same stored value also sets PretoneVolume, so the slider and the variable
                ' start out equal.
                PretoneVolume = m
                Input(W_File, m) '34 fetch variable for Loketruiter_Volume
                LokTrack.Value = m
                ' The same stored value also sets CallToneVolume.
                CallToneVolume = m
                Input(W_File, m) '35 fetch variable for Tweede_Alarm_Volume
                SecondAlarmTrack.Value = m
                Input(W_File, m) '36 fetch variable for Telefoon_Volume
                TelefoonTrack.Value = m
                Input(W_File, m) '37 fetch variable for LT1_Volume
                LT1Track.Value = m
                LTVolume(1) = m
                Input(W_File, m) '38 fetch variable for LT2_Volume
                LT2Track.Value = m
                LTVolume(2) = m
                Input(W_File, m) '39 fetch variable for LT3_Volume
                LT3Track.Value = m
                LTVolume(3) = m
                Input(W_File, m) '40 fetch variable for LT4_Volume
                LT4Track.Value = m
                LTVolume(4) = m
                Input(W_File, m) '41 fetch variable for LT5_Volume
                LT5Track.Value = m
                LTVolume(5) = m
                Input(W_File, m) '42 fetch variable for LT6_Volume
                LT6Track.Value = m
                LTVolume(6) = m
                Input(W_File, m) '43 fetch variable for Tweede_Alarm
                SecondAlarm.Text = m
                Input(W_File, m) '44 fetch variable for check_2e_Alarm_actief
                If m = "#FALSE#" Then
                    Alarm2TimerActief.Checked = False
                Else
                    Alarm2TimerActief.Checked = True
                End If
                ' The handler is called directly with Nothing for both arguments, so it must not
                ' use sender or e.
                Alarm2Actief_CheckedChanged(Nothing, Nothing)
                Input(W_File, m) '45 fetch variable for 2e_Alarm_Tijd
                Alarm2Tijd.Text = m
                Input(W_File, m) '46 fetch variable for Opgeroepen_popup
                If m = "#FALSE#" Then
                    OproepPopup.Checked = False
                Else
                    OproepPopup.Checked = True
                End If
                Input(W_File, m) '47 fetch variable for SlowhoopVolume
                SlowhoopTrack.Value = m
                Input(W_File, m) '48 fetch variable for CallinPIN 
                CallinPIN.Text = ""
                For c = 1 To Len(m)
                    CallinPIN.Text = CallinPIN.Text & Chr(255 - Asc(Mid(m, c, 1)) - 5)
                Next
                Input(W_File, m) '49 fetch variable for CallinAlgemeenPIN 
                CallGeneralPIN.Text = ""
                For c = 1 To Len(m)
                    CallGeneralPIN.Text = CallGeneralPIN.Text & Chr(255 - Asc(Mid(m, c, 1)) - 5)
                Next
                Input(W_File, m) '50 fetch variable for Callin_Actief
                If m = "#FALSE#" Then
                    CallinActive.Checked = False
                Else
                    CallinActive.Checked = True
                End If
                Input(W_File, m) '51 fetch variable for SR-Actief
                If m = "#FALSE#" Then
                    Calloutactive.Checked = False
                Else
                    Calloutactive.Checked = True
                End If
                Input(W_File, m) '52 fetch variable for Bellen-toestand_algemeen
                If m = "#FALSE#" Then
                    CallGeneral.Checked = False
                Else
                    CallGeneral.Checked = True
                End If
                Input(W_File, m) '53 fetch variable for Bellen-Onderbreking
                If m = "#FALSE#" Then
                    CallInterrupt.Checked = False
                Else
                    CallInterrupt.Checked = True
                End If
                Input(W_File, m) '54 fetch variable for NTT_Actief
                If m = "#FALSE#" Then
                    NTTActive.Checked = False
                Else
                    NTTActive.Checked = True
                End If
                Input(W_File, m) '55 fetch variable for NTT_Low
                NTTLow.Text = m
                Input(W_File, m) '56 fetch variable for NTT_High
                NTTHigh.Text = m
                Input(W_File, m) '57 fetch variable for NTT_MeasureDelay
                MeasureDelay.Text = m
                Input(W_File, m) '58 fetch variable for MaxMeasure
                MaxMeasure.Text = m
                Input(W_File, m) '59 fetch variable for Pin_Closeprogramm 
                If m = "#FALSE#" Then
                    PINClose.Checked = False
                Else
                    PINClose.Checked = True
                End If
                Input(W_File, m) '60 fetch variable for Pin_Minimize 
                If m = "#FALSE#" Then
                    PINMinimize.Checked = False
                Else
                    PINMinimize.Checked = True
                End If
                Input(W_File, m) '61 fetch variable for Pin_Configuration 
                If m = "#FALSE#" Then
                    PINConfig.Checked = False
                Else
                    PINConfig.Checked = True
                End If
                Input(W_File, m) '62 fetch variable for Auto_answer_call 
                If m = "#FALSE#" Then
                    AutoAnswerCheck.Checked = False
                Else
                    AutoAnswerCheck.Checked = True
                End If
                Input(W_File, m) '63 fetch variable for Soundcard 
                ' As with the port, a sound card name that cannot be set is skipped without
                ' stopping the load.
                Try
                    SoundcardComboBox.Text = m
                Catch ex As Exception

                End Try

                FileClose(W_File)

            Catch

                ' Closes the file after a failure, so the file number is not left open.
                FileClose(W_File)
            End Try

        End If

        ' This runs whether or not the file existed. The port is changed only when the text names
        ' a COM port.
        If RSPort.Text.Contains("COM") Then Main.SerialPort1.PortName = RSPort.Text

        'enable or disable play buttons 
        If PreTone.Text = "" Then PreTonePlay.Enabled = False Else PreTonePlay.Enabled = True
        If CallTone.Text = "" Then CallTonePlay.Enabled = False Else CallTonePlay.Enabled = True
        If WRTbestand.Text = "" Then WRTplay.Enabled = False Else WRTplay.Enabled = True
        If SecondAlarm.Text = "" Then SecondAlarmPlay.Enabled = False Else SecondAlarmPlay.Enabled = True

    End Sub


End Class
