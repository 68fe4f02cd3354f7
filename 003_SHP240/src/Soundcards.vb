Imports WAV_Player_Recorder

Module Alvasx
    ''' <summary>
    ''' Lists the wave-out devices in Configuratie.SoundcardComboBox in device-index order, so its
    ''' SelectedIndex is the device index given to PlayAudio.PlayStart.
    ''' </summary>
    Public Sub Soundcards()
        Dim Details As New WaveDeviceDetails
        Configuratie.SoundcardComboBox.Items.Clear()
        For i As Integer = 0 To Main.PlayAudio.NumOfWaveDevices() - 1
            Main.PlayAudio.GetDetailsDevice(i, Details)
            Configuratie.SoundcardComboBox.Items.Add(Details.DeviceName)
        Next
    End Sub
End Module
