''' <summary>
''' Runs Getnettime against a local TimeServer used as its proxy, and against a proxy port where
''' nothing listens.
''' </summary>
Public Class NetTimeTests

    ''' <summary>
    ''' Port 0 lets the system choose a free port; the probe is stopped so the server can bind it,
    ''' though another process could take it first.
    ''' </summary>
    Private Shared Function UnusedPort() As Integer
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        UnusedPort = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
    End Function

    <Fact>
    Public Sub GetnettimeGivesTheServersTimeInChinaStandardTime()
        Dim port = UnusedPort()
        Dim server As New Threading.Thread(Sub() TimeServer.Main({port.ToString()})) With {.IsBackground = True}
        server.Start()
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("127.0.0.1", port)
        Dim time As Date
        ' The server thread may not be listening yet, so this retries up to 50 times, 100 ms
        ' apart, until the year passes the 1970 failure value.
        For attempt = 1 To 50
            time = Getnettime()
            If time.Year > 1970 Then Exit For
            Threading.Thread.Sleep(100)
        Next
        For repeat = 1 To 3
            time = Getnettime()
        Next
        ' China Standard Time is UTC+8; the one-minute window allows for request time.
        Dim expected = Date.UtcNow.AddHours(8)
        Assert.InRange(time, expected.AddMinutes(-1), expected.AddMinutes(1))
    End Sub

    <Fact>
    Public Sub GetnettimeGives1970WhenNoServerAnswers()
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("127.0.0.1", UnusedPort())
        ' With no server behind the proxy, Getnettime gives this fixed fallback.
        Assert.Equal(#1/1/1970 1:01:01 AM#, Getnettime())
    End Sub
End Class
