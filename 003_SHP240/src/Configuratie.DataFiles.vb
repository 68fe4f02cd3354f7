Option Strict Off
Option Explicit On

Imports System.Convert
Imports Microsoft.VisualBasic.ControlChars
Partial Public Class Configuratie
    Inherits System.Windows.Forms.Form

    Public WithEvents ABData As System.Windows.Forms.DataGridView
    Public WithEvents LSGrpGrid As System.Windows.Forms.DataGridView

    Public Sub SaveConfig()
        Dim Filenummer As Integer
        Dim Data As String
        Dim Teller, Teller4, Teller5 As Integer
        If StartUpFlag = True Then Exit Sub
        Data = ""
        Filenummer = FreeFile()
        FileOpen(Filenummer, Application.StartupPath & "\Config.Dat", OpenMode.Output)
        'Save 0 Talk knop
        Write(Filenummer, Talk_Button.Checked)
        'Save 1 Organisatie text
        Data = Replace(Organisatie.Text, Chr(34), Chr(129))  '34 = " 129=ü      
        If Data = vbNullString Then Data = ""
        Write(Filenummer, Data)
        'Save 2 Locatie protocol
        If LTDef1.Checked = True Then Write(Filenummer, "1")
        If LTDef2.Checked = True Then Write(Filenummer, "2")
        If LTDef3.Checked = True Then Write(Filenummer, "3")
        If LTDef4.Checked = True Then Write(Filenummer, "4")
        If LTDef5.Checked = True Then Write(Filenummer, "5")
        If LTDef6.Checked = True Then Write(Filenummer, "6")
        If Not (LTDef1.Checked Or LTDef2.Checked Or LTDef3.Checked Or LTDef4.Checked Or LTDef5.Checked Or LTDef6.Checked) Then Write(Filenummer, "0")
        'Save 3 Call Toon
        Data = Replace(CallTone.Text, Chr(34), Chr(129))
        If Data = vbNullString Then Data = ""
        Write(Filenummer, Data)
        'Save 4 AB 3 digitgetal 
        Write(Filenummer, MaxAB.Text)
        'Save 5 Groep 3 digitgetal
        Write(Filenummer, MaxGrp.Text)
        'Save 6 Locatie setup 2 digitgetal
        Write(Filenummer, MaxLT.Text)
        'Save 7 Muziek aan/uit
        Write(Filenummer, MaxMuziek.Checked)
        'Save 8 Telefoon aan/uit
        Write(Filenummer, MaxTel.Checked)
        'Save 9 Radio Atom Type
        If Atom1.Checked = True Then Write(Filenummer, "1")
        If Atom2.Checked = True Then Write(Filenummer, "2")
        'Save 10 Com poort
        Write(Filenummer, "")
        'Save 11 USB poort
        Write(Filenummer, "")
        'Save 12 PIN
        Data = ""
        For Teller = 1 To Len(PIN.Text)
            Data = Data & Chr(0 + 255 - Asc(Mid$(PIN.Text, Teller, 1)) - 5)  'A5
        Next
        Write(Filenummer, Data)
        'Save 13 RS uitlees COM poort
        Write(Filenummer, RSPort.Text)
        'Save 14 WavRecorder aan/uit
        Write(Filenummer, WRTactive.Checked)
        'Save 15 WavRecorder interval
        Write(Filenummer, WRTinterval.Value)
        'Save 16 WavRecorder bestandsnaam
        Write(Filenummer, WRTbestand.Text)
        'Save 17 Pre tone
        Write(Filenummer, PreTone.Text)
        'Save 18 TTS aan/uit
        Write(Filenummer, VrToon.Checked)
        'Save 19 Systeembewaking
        Write(Filenummer, SystemCheck.Checked)
        'Save 20 Systeembewaking opstart
        Write(Filenummer, StartupCheck.Checked)
        'Save 21 Systeembewaking periodiek
        Write(Filenummer, PeriodCheck.Checked)
        'Save 22 Systeembewaking tijd
        Write(Filenummer, PeriodCheckTime.Value)
        'Save 23 Waarschuwing verlaten configuratie
        Write(Filenummer, CheckQuitConfig.Checked)
        'Save 23 ShortCut Back
        Write(Filenummer, GemOprCheck.Checked)
        'Save 24 Open Line ShortCut 0
        Write(Filenummer, OpenLine)
        'Save 25 ShortCut Block 1
        Write(Filenummer, HookTreshHold)
        'Save 26 Short Line ShortCut 9
        Write(Filenummer, ShortLine)
        'Save 27 Receive/transmit 2 toestellen
        Write(Filenummer, Toestel2.Checked)
        'Save 28 WavRecorder 
        Write(Filenummer, WRTrack.Value)
        'Save 29 Groep
        Write(Filenummer, GrpTrack.Value)
        'Save 30 Locatie selectie
        Write(Filenummer, LokTrack.Value)
        'Save 31 Alarm2 
        Write(Filenummer, SecondAlarmTrack.Value)
        'Save 32 Tel
        Write(Filenummer, TelefoonTrack.Value)
        'Save 33 LT1
        Write(Filenummer, LT1Track.Value)
        'Save 34 LT2
        Write(Filenummer, LT2Track.Value)
        'Save 35 LT3
        Write(Filenummer, LT3Track.Value)
        'Save 36 LT4
        Write(Filenummer, LT4Track.Value)
        'Save 37 LT5
        Write(Filenummer, LT5Track.Value)
        'Save 38 LT6
        Write(Filenummer, LT6Track.Value)
        'Save 39 Converter 2ed alarm
        Write(Filenummer, SecondAlarm.Text)
        'Save 40
        Write(Filenummer, Alarm2TimerActief.Checked)
        'Save 41
        Write(Filenummer, Alarm2Tijd.Value)
        'Save 42
        Write(Filenummer, OproepPopup.Checked)
        'Save 43
        Write(Filenummer, SlowhoopTrack.Value)
        'Save 40 Extra LS PIN 1
        Data = ""
        For Teller5 = 1 To Len(CallinPIN.Text)
            Data = Data & Chr(0 + 255 - Asc(Mid$(CallinPIN.Text, Teller5, 1)) - 5)  'A5
        Next
        Write(Filenummer, Data)
        'Save 41 Extra LS PIN2
        Data = ""
        For Teller4 = 1 To Len(CallGeneralPIN.Text)
            Data = Data & Chr(0 + 255 - Asc(Mid$(CallGeneralPIN.Text, Teller4, 1)) - 5)  'A5
        Next
        Write(Filenummer, Data)
        'Save 42 CallinActive
        Write(Filenummer, CallinActive.Checked)
        'Save 43 Calloutactive
        Write(Filenummer, Calloutactive.Checked)
        'Save 44 CallGeneralactive
        Write(Filenummer, CallGeneral.Checked)
        'Save 45 CallInterrupt
        Write(Filenummer, CallInterrupt.Checked)
        'Save 46 NTTActive
        Write(Filenummer, NTTActive.Checked)
        'Save 47 NTTlow
        Write(Filenummer, NTTLow.Text)
        'Save 48 NTTHigh
        Write(Filenummer, NTTHigh.Text)
        'Save 49 MeasureDelay
        Write(Filenummer, MeasureDelay.Text)
        'Save 50 MaxMeasure
        Write(Filenummer, MaxMeasure.Text)
        'Save 51 MinimizeAtClose
        Write(Filenummer, PINClose.Checked)
        'Save 52 MinimizeAtStart
        Write(Filenummer, PINMinimize.Checked)
        'Save 53  Show Radio confi
        Write(Filenummer, PINConfig.Checked)
        'Save 54 AutoAnswerCheck
        Write(Filenummer, AutoAnswerCheck.Checked)
        'Save 56 Soundcard
        Write(Filenummer, SoundcardComboBox.Text)
        FileClose(Filenummer)
    End Sub

    Public Sub LoadABGrid()
        '3 digit = 000-999 * 240 x total 24 grids
        Dim Filenummer As Integer
        Dim TempString, Data As String
        Dim Teller, Teller2 As Integer
        Data = ""
        TempString = ""
        Filenummer = FreeFile()
        ABData.RowCount = 240
        For Teller = 0 To ABData.RowCount - 1
            ABData(0, Teller).Value = Format((Teller + 1), "000")
            ABGridData(0, Teller) = Format((Teller + 1), "000")
        Next
        If My.Computer.FileSystem.FileExists(Application.StartupPath & "\ABData.Dat") = False Then Exit Sub 'Exit if not exists
        FileOpen(Filenummer, Application.StartupPath & "\ABData.Dat", OpenMode.Input)
        'Dimensionering
        Input(Filenummer, Data)
        ABData.RowCount = Val(Data)
        MaxAB.Text = Data
        For Teller = 0 To ABData.RowCount - 1
            For Teller2 = 0 To ABData.Columns.Count - 1
                Input(Filenummer, Data)
                Data = Replace(Data, Chr(129), Chr(34))
                ABData(Teller2, Teller).Value = Data
                If ((Teller2 = 0) Or (Teller2 = 2)) AndAlso ABData(Teller2, Teller).Value <> "" Then
                    'ABCode volgens conversielijst
                    ABData(Teller2, Teller).Value = Format(Val(ABData(Teller2, Teller).Value), "000")
                End If
            Next
        Next

        FileClose(Filenummer)

    End Sub

    Public Sub SaveABGrid()
        Dim Filenummer As Integer
        Dim Data As String
        Dim Teller, Teller2 As Integer
        Data = ""
        Filenummer = FreeFile()
        FileOpen(Filenummer, Application.StartupPath & "\ABData.Dat", OpenMode.Output)
        Write(Filenummer, ABData.RowCount)
        For Teller = 0 To ABData.RowCount - 1
            For Teller2 = 0 To ABData.Columns.Count - 1
                Data = Replace(ABData(Teller2, Teller).Value, Chr(34), Chr(129))   '34 = " 129=ü
                If Data = vbNullString Then Data = ""
                Write(Filenummer, Data)
            Next
        Next
        FileClose(Filenummer)
    End Sub

    Public Sub LoadLSGrpGrid()
        Dim Filenummer As Integer
        Dim Data As String
        Dim Teller, Teller2 As Integer
        Data = ""
        Filenummer = FreeFile()
        If My.Computer.FileSystem.FileExists(Application.StartupPath & "\LsGrpData.Dat") = False Then Exit Sub 'Exit if not exists
        FileOpen(Filenummer, Application.StartupPath & "\LsGrpData.Dat", OpenMode.Input)

        'Dimensionering
        Input(Filenummer, Data)
        LSGrpGrid.RowCount = Val(Data)
        'geen rowcount.... bevat aantal beschikbare LS te kiezen dus kan kleiner/groieter zijn
        'laat de nodige 0 in grid
        '500 LSaanwezig * 500 LT bepaalt opslag
        For Teller = 0 To GrpDescrpGrid.RowCount - 1
            Input(Filenummer, Data)
            Data = Replace(Data, Chr(129), Chr(34))
            GrpDescrpGrid(1, Teller).Value = Data
        Next
        For Teller = 0 To LSGrpGrid.RowCount - 1
            For Teller2 = 0 To LSGrpGrid.Columns.Count - 1
                Input(Filenummer, Data)
                Data = Replace(Data, Chr(129), Chr(34))
                LSGrpGrid(Teller2, Teller).Value = Data
            Next
        Next

        FileClose(Filenummer)
        For Teller = 0 To LSGrpGrid.RowCount - 1
            ExtRelArray(1, Teller + 1) = LSGrpGrid("ExtRel3", Teller).Value
            ExtRelArray(2, Teller + 1) = LSGrpGrid("ExtRel4", Teller).Value
        Next
    End Sub
    Public Sub SaveLSGrpGrid()
        Dim Filenummer As Integer
        Dim Data As String
        Dim Teller, Teller2 As Integer
        Data = ""

        Filenummer = FreeFile()
        FileOpen(Filenummer, Application.StartupPath & "\LsGrpData.Dat", OpenMode.Output)

        Write(Filenummer, LSGrpGrid.RowCount)
        For Teller = 0 To GrpDescrpGrid.RowCount - 1
            Data = Replace(GrpDescrpGrid(1, Teller).Value, Chr(34), Chr(129))   '34 = " 129=ü
            If Data = vbNullString Then Data = ""
            Write(Filenummer, Data)
        Next
        For Teller = 0 To LSGrpGrid.RowCount - 1
            For Teller2 = 0 To LSGrpGrid.Columns.Count - 1
                Data = Replace(LSGrpGrid(Teller2, Teller).Value, Chr(34), Chr(129))   '34 = " 129=ü
                If Data = vbNullString Then Data = ""
                Write(Filenummer, Data)
            Next
        Next
        FileClose(Filenummer)
    End Sub
End Class
