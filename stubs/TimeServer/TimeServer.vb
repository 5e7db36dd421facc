' Stand-in for the web site whose Date header Module1.Getnettime reads: every request on
' http://*:PORT/ (PORT the first argument) gets an empty 200, which HttpListener stamps with a Date
' header of the current time.
' Getnettime reaches it as its proxy (http_proxy, or WebRequest.DefaultWebProxy in a test).
Public Module TimeServer

    Public Sub Main(ByVal args As String())
        Dim listener As New Net.HttpListener
        listener.Prefixes.Add("http://*:" & args(0) & "/")
        listener.Start()
        Do
            Dim response = listener.GetContext().Response
            response.Close()
        Loop
    End Sub
End Module
