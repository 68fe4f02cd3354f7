''' <summary>
''' The program's globals, shared by Main, Configuratie, SerialSet and the dialogs. Bounds are
''' upper indices, as the callers' loops and Array.Clear/Copy lengths use them.
''' </summary>
Public Module Variabelen
    Public SerCardBits As New SerialSet

    'Picture boxes of the panel, filled in MainForm_Load
    Public LokImageArray(30) As PictureBox
    Public GrpImageArray(15) As PictureBox
    Public CallerImageArray(6) As PictureBox

    'Serial frame and the bit patterns sent to the central (idle values, see ClrAllMixer/ClrAllTel)
    Public SendByte(12) As Byte
    Public MixerBits As Byte = &HFE
    Public ToestelBits As Byte = &H0
    Public RelaisBits1 As Byte
    Public RelaisBits2 As Byte
    Public TelD1Bits As Byte = &HFF
    Public TelD2Bits As Byte = &H1
    Public TelD3Bits As Byte = &HFF
    Public TelD4Bits As Byte = &H0

    'Per line reading (-100 = no reading) and per station state
    Public AnalogDigital(288) As Integer
    Public OnlineTabel(240) As Integer
    Public OffHookTabel(240) As Integer
    Public AutoAnswerTimer(240) As Integer
    Public LTVolume(6) As Integer
    Public OToestel(240) As Boolean
    Public O50V(240) As Boolean
    Public ToestelMute(240) As Boolean
    Public Haak(240) As Boolean
    Public LokSelected(240) As Boolean
    Public EHaak(240) As Boolean
    Public TstEHaak(2) As Boolean
    Public OGroup(48) As Boolean
    Public GrpSelected(15) As Boolean
    Public TstHaak(2) As Boolean
    Public ConfigError(288) As Boolean
    Public ExtRelArray(2, 48) As Boolean
    Public ZoemerRel(6, 2) As Boolean
    Public LTBitPatternClass(6, 240) As Boolean
    Public LTBitPatterngroup(6, 48) As Boolean

    'Bell times: per bell group, day and slot an "HH:mm" time
    Public LTPlayList(6) As String
    Public ComArray(255) As String
    Public LTGrp(6, 7, 101) As String
    Public ABGridData(27, 239) As String

    'Flags
    Public NoodFlag, OntruimingFlag, Alarm2Flag, TelefoonFlag, LestijdFlag, OmroepFlag, MuziekFlag As Boolean
    Public SpreekFlag, DisconnectFlag, DagNachtFlag, LedSync, Playing, PreTonePlaying, CallTonePlaying As Boolean
    Public TXerror, PolStatus, PolFlag, IsNoPol, Waitforpol, ConTestFlag, PINOK, DemoMode, StartUpFlag As Boolean
    Public OffHookFlag, BusyFlag, ConfigErrorFlag, LijnFoutFlag, NTTTestBusy, FirstConfigFout As Boolean

    'Settings and counters
    Public MainVolume, PretoneVolume, CallToneVolume, PageCounter, LastPage As Integer
    Public OpenLine, HookTreshHold, ShortLine As Integer
    Public BellerAanname, BellerLokaal, LestijdPointer, AutoAnswerPos, MaxKaarten As Integer
    Public MinuteChange, HourChange, NTTSet As Integer
    Public AutoAnswerClick As Integer = -1
    Public LastClassroomClick As Integer = -1
    Public AutoAnswerSeconds As Integer = 10

    Public TempSender As String = ""
    Public PINTXT As String = ""
    Public RecieveTestBuffer As String = ""
    Public SendTestBuffer As String = ""
    Public CurrentNTP As String = ""
    Public TempComPort As String = ""
    Public LicentieCode As String = ""

    ''' <summary>
    ''' The line card number (1..24) of an address byte. A rack holds 6 cards and takes 8
    ''' addresses: card c of rack r (both from 0) answers at r * 8 + c + 1, so addresses stay
    ''' below 31 (31 is the CPU card, 32 the telephone card).
    ''' </summary>
    Public Function GetCardAdres(ByVal Adres As Byte) As Integer
        Return ((Adres - 1) \ 8) * 6 + ((Adres - 1) Mod 8) + 1
    End Function
End Module
