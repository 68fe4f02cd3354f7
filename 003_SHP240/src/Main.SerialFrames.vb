' Builds, sends and receives fixed 12-byte serial frames held at indices 1 to 12 of byte arrays:
' byte 1 is the start value 170, byte 2 a card address, byte 3 a command code, bytes 4 to 10 data,
' and bytes 11 and 12 a two-character checksum. SendABData packs one card's output flags into a
' command-87 frame and hands it to SendData, which writes it and, for some frames, waits for a
' two-byte reply. AckNackTimer bounds that wait by bumping ReSendCounter. SerialTimer_Tick reads
' incoming frames through RecieveData, verifies their checksum and dispatches on the command byte.
' The shared SendBusy flag keeps receiving from running while a send is in progress.
Partial Friend Class Main
    Inherits System.Windows.Forms.Form

#Region "globals"
    ''' <summary>
    ''' Counts AckNackTimer ticks while SendData waits for a reply. SendData resets it to 0 when it
    ''' gives up, and SendABData resets it before each frame.
    ''' </summary>
    Private ReSendCounter As Integer
#End Region

    Friend WithEvents ConfigFoutTimer As System.Windows.Forms.Timer
    Friend WithEvents CheckConTimer As System.Windows.Forms.Timer
    Public WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents FakeConfigFoutTimer As System.Windows.Forms.Timer


    ''' <summary>
    ''' Returns "OK" or "BAD". It expects SendByte to be fully built, including the checksum in
    ''' bytes 11 and 12, before it is called.
    ''' </summary>
    Public Function SendData() As String
        Dim Index As Integer
        Dim x As Integer
        Dim VorigeReSendCounter As Integer
        ' Only indices 1 and 2 are used, and they hold the two reply bytes.
        Dim RecieveByte(2) As Byte

        ' In demo mode the port is never touched, and every send counts as successful.
        If DemoMode Then
            Return "OK"
        End If

        If SerialPort1.IsOpen = False Then
            Return "BAD"
        End If

        x = 0
        VorigeReSendCounter = 0

        While True
            ' Updates the data LED: image 8 means both directions are active and image 7 means
            ' transmit only. UI errors here are swallowed so they cannot stop the send.
            Try
                TXLedOn = True
                If RXLedOn Then
                    DataLed.ImageIndex = 8
                Else
                    DataLed.ImageIndex = 7
                End If
                Application.DoEvents()
                TXledTimer.Enabled = True
            Catch
            End Try


            ' Appends a trace line to SendTestBuffer: the command byte as a character, then the
            ' numeric values of bytes 1 to 12.
            SendTestBuffer = SendTestBuffer & Chr(SendByte(3)) & ": "

            For Index = 1 To 12
                SendTestBuffer = SendTestBuffer & Str(SendByte(Index))
            Next
            SendTestBuffer = SendTestBuffer & vbCrLf

            Try
                ' Writes indices 1 to 12 and skips index 0. A failed write is swallowed, so it
                ' shows up only as a missing or wrong reply.
                SerialPort1.Write(SendByte, 1, 12)
            Catch ex As Exception
            End Try

            ' Only commands 87 and 71 sent to addresses below 31 wait for a reply. Every other
            ' frame goes straight to the result check.
            If ((SendByte(3) = 87) Or (SendByte(3) = 71)) And (SendByte(2) < 31) Then
                AckNackTimer.Enabled = True
                ' Continue While restarts the outer While, so a changed counter (a timer tick
                ' since the last check) writes the frame again. A nonzero counter that is
                ' unchanged since the last check ends the wait with "BAD".
                Do While SerialPort1.BytesToRead < 2
                    If VorigeReSendCounter <> ReSendCounter Then
                        VorigeReSendCounter = ReSendCounter
                        Continue While
                    Else
                        If ReSendCounter > 0 Then
                            AckNackTimer.Enabled = False
                            ReSendCounter = 0
                            RecieveTestBuffer = RecieveTestBuffer & "Geen checksum ontvangen" & vbCrLf
                            Return ("BAD")
                        Else
                            AckNackTimer.Enabled = True
                            Application.DoEvents()
                        End If
                    End If
                Loop
                AckNackTimer.Enabled = False
                RXLedOn = True
                If TXLedOn Then
                    DataLed.ImageIndex = 8
                Else
                    DataLed.ImageIndex = 6
                End If
                Application.DoEvents()
                RXLedTimer.Enabled = True
                Try
                    ' Once two bytes are available, they go into RecieveByte indices 1 and 2.
                    SerialPort1.Read(RecieveByte, 1, 2)
                Catch
                End Try
                For Index = 1 To 2
                    RecieveTestBuffer = RecieveTestBuffer & Str(RecieveByte(Index))
                Next
                RecieveTestBuffer = RecieveTestBuffer & vbCrLf
            End If
            ' The outer loop runs again only through Continue While above.
            Exit While

        End While
        'Ack of Nack ontvangen
        If SendByte(2) = 31 Then
            ' Frames sent to address 31 always report success, whatever was received.
            Return ("OK")
        End If

        ' The reply must echo both checksum characters. A frame that skipped the wait keeps zeros
        ' here, and checksum characters are always 48 or more, so it returns "BAD".
        If (RecieveByte(1) = SendByte(11)) And (RecieveByte(2) = SendByte(12)) Then
            Return ("OK")
        Else
            Return ("BAD")
        End If

    End Function
    ''' <summary>
    ''' KaartAdres is 1-based. Each card owns ten O50V flags, ten OToestel flags and two OGroup
    ''' flags, at offsets (KaartAdres-1)*10 and (KaartAdres-1)*2.
    ''' </summary>
    Public Sub SendABData(KaartAdres As Integer)
        Dim Onum As String
        Dim Index As Integer
        Dim sum As Integer

        Dim TStoptime As Date

        SendBusy = True

        ' Waits up to 100 ms while Waitforpol remains set, pumping messages in the meantime.
        TStoptime = Now.AddMilliseconds(100)

        While (Date.Compare(TStoptime, Now) > 0) AndAlso Waitforpol
            Application.DoEvents()
        End While
        ReSendCounter = 0

        TXLedOn = True
        If RXLedOn Then
            DataLed.ImageIndex = 8
        Else
            DataLed.ImageIndex = 7
        End If
        Application.DoEvents()
        TXledTimer.Enabled = True

        ' Clears indices 0 to 11; index 12 is filled with the checksum later.
        Array.Clear(SendByte, 0, 12)
        SendByte(1) = 170
        SendByte(2) = CByte(SetCardadres(KaartAdres))
        SendByte(3) = 87
        SendByte(4) = 0
        SendByte(5) = 0

        Onum = ""
        ' Each flag is prepended, so Index 1 ends up as the rightmost character. For example,
        ' flags 1 and 3 set gives "00000101".
        For Index = 1 To 8
            If O50V((KaartAdres - 1) * 10 + Index) Then
                Onum = "1" & Onum
            Else
                Onum = "0" & Onum
            End If
        Next
        SendByte(6) = BinaryToDec(Onum)

        Onum = ""
        For Index = 9 To 10
            If O50V((KaartAdres - 1) * 10 + Index) Then
                Onum = "1" & Onum
            Else
                Onum = "0" & Onum
            End If
        Next
        ' Byte 7 holds O50V flags 9 and 10 as the two rightmost characters, followed by OToestel
        ' flags 1 to 6, for eight characters in all.
        For Index = 1 To 6
            If OToestel((KaartAdres - 1) * 10 + Index) Then
                Onum = "1" & Onum
            Else
                Onum = "0" & Onum
            End If
        Next
        SendByte(7) = BinaryToDec(Onum)

        Onum = ""
        For Index = 7 To 10
            If OToestel((KaartAdres - 1) * 10 + Index) Then
                Onum = "1" & Onum
            Else
                Onum = "0" & Onum
            End If
        Next
        ' Byte 8 gets only six characters: OToestel flags 7 to 10, then the card's two OGroup
        ' flags.
        For Index = 1 To 2
            If OGroup((KaartAdres - 1) * 2 + Index) Then
                Onum = "1" & Onum
            Else
                Onum = "0" & Onum
            End If
        Next
        SendByte(8) = BinaryToDec(Onum)


        SendByte(9) = 0
        SendByte(10) = 0

        ' The checksum sums bytes 2 to 10 and leaves out the start byte 170.
        sum = CInt(Val(SendByte(2)) + Val(SendByte(3)) + Val(SendByte(4)) + Val(SendByte(5)) + Val(SendByte(6)) + Val(SendByte(7)) + Val(SendByte(8)) + Val(SendByte(9)) + Val(SendByte(10)))
        sum = sum And 255

        ' The low nibble goes to byte 11 and the high nibble to byte 12, each ORed with 48 so it
        ' falls in 48 to 63. For example, a sum of 419 masks to 163 (hex A3), giving 51 and 58.
        SendByte(11) = CByte((sum And 15) Or 48)
        SendByte(12) = CByte(((sum >> 4) And 15) Or 48)


        ' A failed send only raises TXerror. Clearing SendBusy afterwards lets SerialTimer_Tick
        ' read again.
        If SendData() = "BAD" Then
            TXerror = True
        End If
        SendBusy = False
    End Sub


    ''' <summary>
    ''' The timer is one-shot: it turns itself off, so each enable adds at most one to
    ''' ReSendCounter.
    ''' </summary>
    Private Sub AckNackTimer_Tick(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) Handles AckNackTimer.Tick
        AckNackTimer.Enabled = False
        ReSendCounter += 1
    End Sub


    ''' <summary>
    ''' Returns "OK" with a frame in RecieveDataByte(1..12), or "" otherwise.
    ''' </summary>
    Public Function RecieveData() As String

        Dim RxBufferCount As Integer

        Do
            Try
                RxBufferCount = SerialPort1.BytesToRead
                ' At least 12 bytes must be buffered before each byte is consumed. When the start
                ' byte is read, the other 11 bytes are therefore already present. Bytes skipped
                ' while searching for 170 are lost.
                If RxBufferCount < 12 Then Return ""
                SerialPort1.Read(RecieveDataByte, 1, 1)

            Catch
                Return ""
            End Try
        Loop While (Not RecieveDataByte(1) = 170)

        ' Restarting CheckConTimer on every frame start keeps it from elapsing while frames keep
        ' arriving.
        CheckConTimer.Enabled = False
        CheckConTimer.Enabled = True

        RXLedOn = True
        If TXLedOn Then
            DataLed.ImageIndex = 8
        Else
            DataLed.ImageIndex = 6
        End If
        Application.DoEvents()
        RXLedTimer.Enabled = True

        Try
            ' Fills indices 2 to 12 after the start byte.
            SerialPort1.Read(RecieveDataByte, 2, 11)
        Catch
            Return ""
        End Try
        Return "OK"
    End Function
    Public Sub SerialTimer_Tick(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) Handles SerialTimer.Tick
        Dim Onum As String = ""
        Dim Index As Integer
        Dim RecieveChecksum() As Byte
        Dim ReceiveSum As Integer
        Dim tmp As String

        ' Nothing is read while SendData is using the port, so sending and receiving never
        ' interleave.
        If SerialPort1.IsOpen = False Then Exit Sub
        If SendBusy Then Exit Sub

        ReDim RecieveChecksum(2)

        ReceiveSum = 0

        If RecieveData() = "OK" Then
            RecieveTestBuffer = RecieveTestBuffer & Chr(RecieveDataByte(3)) & ": "

            For Index = 1 To 12
                RecieveTestBuffer = RecieveTestBuffer & Str(RecieveDataByte(Index))
            Next
            RecieveTestBuffer = RecieveTestBuffer & vbCrLf
            ' Uses the same checksum rule as SendABData, computed over the received bytes 2 to 10.
            ReceiveSum = CInt(Val(RecieveDataByte(2)) + Val(RecieveDataByte(3)) + Val(RecieveDataByte(4)) + Val(RecieveDataByte(5)) + Val(RecieveDataByte(6)) + Val(RecieveDataByte(7)) + Val(RecieveDataByte(8)) + Val(RecieveDataByte(9)) + Val(RecieveDataByte(10)))
            ReceiveSum = ReceiveSum And 255

            RecieveChecksum(1) = CByte(((ReceiveSum) And 15) Or 48)
            RecieveChecksum(2) = CByte(((ReceiveSum >> 4) And 15) Or 48)


            ' After this, IsNoPol ends up true for every valid frame except command 80 from
            ' address 31.
            IsNoPol = False

            If RecieveDataByte(1) = 170 Then
                If (RecieveChecksum(1) = RecieveDataByte(11)) And (RecieveChecksum(2) = RecieveDataByte(12)) Then

                    ' Command 80 from address 31 sets PolFlag and clears Waitforpol.
                    If (RecieveDataByte(3) = 80) And (RecieveDataByte(2) = 31) Then
                        PolFlag = True
                        Waitforpol = False

                        IsNoPol = False
                    Else
                        IsNoPol = True
                    End If

                    ' Command 81 from any address except 32 clears PolFlag and Waitforpol.
                    If (RecieveDataByte(3) = 81) And (Not RecieveDataByte(2) = 32) Then
                        PolFlag = False
                        Waitforpol = False
                    End If

                    If (RecieveDataByte(3) = 79) Then
                        SendInitPatroon()
                    End If

                    ' For command 83, once FirstConfigFout is set, the code only raises
                    ' ConfigErrorFlag and restarts ConfigFoutTimer. The first occurrence outside
                    ' startup logs the data bytes, resets the CPU and sets FirstConfigFout. Either
                    ' way, Pollen(True) follows.
                    If (RecieveDataByte(3) = 83) Then

                        If FirstConfigFout Then
                            ConfigErrorFlag = True
                            ConfigFoutTimer.Enabled = False
                            ConfigFoutTimer.Enabled = True
                            FakeConfigFoutTimer.Enabled = False
                        Else
                            If Not FakeConfigFoutTimer.Enabled Then
                                If Not StartUpFlag Then
                                    FakeConfigFoutTimer.Enabled = True
                                    ' Bytes 4 to 7 are written to SHP240.log as binary strings,
                                    ' each left-padded to at least six characters.
                                    tmp = DecToBin(RecieveDataByte(4)).PadLeft(6, "0")
                                    tmp = tmp & " " & DecToBin(RecieveDataByte(5)).PadLeft(6, "0")
                                    tmp = tmp & " " & DecToBin(RecieveDataByte(6)).PadLeft(6, "0")
                                    tmp = tmp & " " & DecToBin(RecieveDataByte(7)).PadLeft(6, "0")

                                    tmp = Format(Now, "dd-MM-yy HH:mm:ss") & "       " & tmp
                                    My.Computer.FileSystem.WriteAllText(Application.StartupPath & "\SHP240.log", tmp & vbCrLf, True)

                                    Configuratie.CpuResetButton_Click(Nothing, Nothing)


                                    RecieveTestBuffer = RecieveTestBuffer & "Configfout Autoreset" & vbCrLf
                                    ConfigFoutTimer.Enabled = False
                                    ConfigFoutTimer.Enabled = True
                                    FirstConfigFout = True
                                End If
                            End If
                        End If
                        Pollen(True)
                    End If

                    If (RecieveDataByte(3) = 86) Then
                        ' Each card has 12 slots. For example, a card number of 2 and byte 4 equal
                        ' to 3 store byte 5 at index 15.
                        AnalogDigital(((GetCardAdres(RecieveDataByte(2)) - 1) * 12) + RecieveDataByte(4)) = RecieveDataByte(5)
                    End If

                    ' Command 65 is routed by address: below 31 goes to SerialEvent (and
                    ' HookChange when HookchangeFlag is set), 31 goes to CPUSerialEvent, and 32
                    ' goes to TelSerialEvent.
                    If (RecieveDataByte(3) = 65) Then
                        If RecieveDataByte(2) < 31 Then
                            SerialEvent()
                            If HookchangeFlag Then
                                HookChange()
                            End If
                        End If

                        If (RecieveDataByte(2) = 31) Then
                            CPUSerialEvent()
                        End If


                        If (RecieveDataByte(2) = 32) Then
                            TelSerialEvent()
                        End If
                    End If


                    ' Commands 80 and 81 from address 32 are passed to TelSerialEvent as well.
                    If (RecieveDataByte(3) = 80) And (RecieveDataByte(2) = 32) Then
                        TelSerialEvent()
                    End If

                    If (RecieveDataByte(3) = 81) And (RecieveDataByte(2) = 32) Then

                        TelSerialEvent()
                    End If

                Else
                    ' On a checksum mismatch, the code logs it, waits with WaitDoevents(100) and
                    ' then calls Pollen(True).
                    RecieveTestBuffer = RecieveTestBuffer & "checksum fout" & vbCrLf

                    WaitDoevents(100)
                    Pollen(True)
                End If
            End If
        End If


    End Sub

End Class
