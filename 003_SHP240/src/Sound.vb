''' <summary>
''' The program's master volume of the sound output. There is no mixer device on this machine,
''' so the level is kept here; a level outside 0..GetMax can't be set.
''' </summary>
Public Class Sound
    Private Const MaxVolume As Integer = 65535
    Private Shared Level As Integer = MaxVolume
    Private Shared Muted As Boolean

    Public Function GetMax() As Integer
        Return MaxVolume
    End Function

    Public Sub SetVolume(ByVal Volume As Integer)
        If Volume < 0 Or Volume > MaxVolume Then Throw New Exception("Cannot Set Volume")
        Level = Volume
    End Sub

    Public Function GetVolume() As Integer
        Return Level
    End Function

    Public Sub SetMuted(ByVal Mute As Boolean)
        Muted = Mute
    End Sub
End Class

''' <summary>The mixer's volume, as MainForm and Configuratie set it: the same level as Sound.</summary>
Public Module Mixer
    Private ReadOnly Output As New Sound

    Public Function GetVolume() As Integer
        Return Output.GetVolume()
    End Function

    Public Sub SetVolume(ByVal Volume As Integer)
        Output.SetVolume(Volume)
    End Sub

    Public Function GetMax() As Integer
        Return Output.GetMax()
    End Function
End Module
