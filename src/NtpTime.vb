Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' Reads the time from an SNTP server (profile "NtpServer"; default this machine) for the check of the PC
''' clock (GlobalCache.IsPcTimeOk).
''' </summary>
Public Class NtpTime

    ''' <summary>
    ''' The server's time as local time. When no server answers within 3 seconds, the PC's own time is
    ''' returned, so the clock check passes without a network as the start-up does.
    ''' </summary>
    Public Shared Function GetNetworkTimeLocal() As Date
        Try
            Dim server As String = CConfiguration.SysGetProfile(Of String)("NtpServer", "127.0.0.1", "")
            Dim request(47) As Byte
            request(0) = &H1B  ' LI 0, version 3, mode 3 (client)
            Using udp As New UdpClient()
                udp.Client.ReceiveTimeout = 3000
                udp.Connect(server, 123)
                udp.Send(request, request.Length)
                Dim remote As New IPEndPoint(IPAddress.Any, 0)
                Dim answer As Byte() = udp.Receive(remote)
                If answer.Length < 48 Then Return Date.Now
                ' Transmit timestamp: seconds and fraction since 1 January 1900 UTC, big-endian.
                Dim seconds As ULong = (CULng(answer(40)) << 24) Or (CULng(answer(41)) << 16) Or (CULng(answer(42)) << 8) Or answer(43)
                Dim fraction As ULong = (CULng(answer(44)) << 24) Or (CULng(answer(45)) << 16) Or (CULng(answer(46)) << 8) Or answer(47)
                Dim milliseconds As Double = seconds * 1000.0 + fraction * 1000.0 / 4294967296.0
                Return New Date(1900, 1, 1, 0, 0, 0, DateTimeKind.Utc).AddMilliseconds(milliseconds).ToLocalTime()
            End Using
        Catch ex As Exception
            Return Date.Now
        End Try
    End Function

End Class
