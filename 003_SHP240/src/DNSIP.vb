Imports System.Net
Imports System.Net.Sockets

''' <summary>The program's SNTP client (RFC 4330) for the clock sync.</summary>
Public Module DNSIP
    ''' <summary>
    ''' Asks the NTP server on host (UDP port 123) for the time, as local time. When nothing
    ''' answers within two seconds the result is 1 January 1900, which callers read as no answer.
    ''' </summary>
    Public Function GetNTPTime(ByVal Host As String) As Date
        Dim Request(47) As Byte
        Request(0) = &H1B 'LI 0, version 3, mode 3 (client)
        Try
            Using Client As New UdpClient()
                Client.Client.ReceiveTimeout = 2000
                Client.Connect(Trim(Host), 123)
                Client.Send(Request, Request.Length)
                Dim Sender As New IPEndPoint(IPAddress.Any, 0)
                Dim Answer() As Byte = Client.Receive(Sender)
                If Answer.Length < 48 Then Return New Date(1900, 1, 1)
                'Transmit timestamp: seconds and fraction since 1 January 1900 UTC, big-endian
                Dim Seconds As ULong = 0, Fraction As ULong = 0
                For i As Integer = 40 To 43
                    Seconds = (Seconds << 8) Or Answer(i)
                    Fraction = (Fraction << 8) Or Answer(i + 4)
                Next
                Dim Milliseconds As Double = Seconds * 1000.0 + Fraction * 1000.0 / 4294967296.0
                Return New Date(1900, 1, 1, 0, 0, 0, DateTimeKind.Utc).AddMilliseconds(Milliseconds).ToLocalTime()
            End Using
        Catch ex As Exception
            Return New Date(1900, 1, 1)
        End Try
    End Function
End Module
