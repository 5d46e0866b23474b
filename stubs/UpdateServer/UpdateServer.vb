' Stand-in for OhMemo's update server (updates.example), which can't be had here.
' It listens on 127.0.0.1 and answers each GET with the file of the same name in its folder
' (ohmemo-updates.xml, the update list), read afresh each time; anything else gets 404.
' OhMemo reaches it as its HTTP proxy: http_proxy=http://127.0.0.1:<port>.

Public Module UpdateServer

    ' Usage: UpdateServer.exe <port> [<folder>, by default its own]
    Public Sub Main(ByVal args As String())
        Start(Integer.Parse(args(0)), If(args.Length > 1, args(1), AppDomain.CurrentDomain.BaseDirectory)).Join()
    End Sub

    ''' <summary>Serves the files of folder on 127.0.0.1:port until listener stops.</summary>
    Public Function Start(ByVal port As Integer, ByVal folder As String, Optional ByRef listener As TcpListener = Nothing) As Threading.Thread
        Dim server As New TcpListener(IPAddress.Loopback, port)
        server.Start()
        listener = server
        Dim worker As New Threading.Thread(Sub() Serve(server, folder))
        worker.IsBackground = True
        worker.Start()
        Return worker
    End Function

    Private Sub Serve(ByVal server As TcpListener, ByVal folder As String)
        Do
            Dim client As TcpClient
            Try
                client = server.AcceptTcpClient()
            Catch ex As SocketException
                Exit Do ' stopped
            End Try
            Using client
                Dim stream = client.GetStream()
                Dim reader As New StreamReader(stream, Encoding.ASCII)
                ' "GET http://updates.example/ohmemo/ohmemo-updates.xml HTTP/1.1", then headers.
                Dim requestLine = reader.ReadLine()
                Do While reader.ReadLine() <> ""
                Loop
                Dim url = requestLine.Split(" "c)(1)
                Dim file = Path.Combine(folder, Path.GetFileName(url.Split("?"c)(0)))
                Dim status = "404 Not Found"
                Dim body As Byte() = {}
                If requestLine.StartsWith("GET ") AndAlso Path.GetFileName(file) <> "" AndAlso System.IO.File.Exists(file) Then
                    status = "200 OK"
                    body = System.IO.File.ReadAllBytes(file)
                End If
                Dim head = Encoding.ASCII.GetBytes("HTTP/1.0 " & status & vbCrLf & "Content-Type: text/xml" & vbCrLf & _
                    "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                stream.Write(head, 0, head.Length)
                stream.Write(body, 0, body.Length)
            End Using
        Loop
    End Sub

End Module
