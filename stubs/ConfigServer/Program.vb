' Stand-in for the web server that Dialog2's "Update Basic Configuration" downloads server.cfg
' from. The program reaches it as its proxy (http_proxy=http://127.0.0.1:PORT), so each request
' names the whole address; it answers with the file stored under its own folder for the path of
' that address, or 404.
Public Module Program
    Public Sub Main(ByVal args As String())
        Dim listener As New TcpListener(IPAddress.Loopback, Integer.Parse(args(0)))
        listener.Start()
        Console.WriteLine("Serving " & AppDomain.CurrentDomain.BaseDirectory & " on 127.0.0.1:" & args(0))
        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                Answer(client.GetStream())
            End Using
        Loop
    End Sub

    Private Sub Answer(ByVal stream As NetworkStream)
        Dim reader As New StreamReader(stream)
        Dim request As String() = reader.ReadLine().Split(" "c)
        Do While reader.ReadLine() <> ""
        Loop
        Dim urlPath As String = New Uri(New Uri("http://localhost"), request(1)).AbsolutePath
        Dim file As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, urlPath.TrimStart("/"c).Replace("/"c, Path.DirectorySeparatorChar))
        Dim status As String = "200 OK"
        Dim body As Byte() = New Byte() {}
        If request(0) <> "GET" OrElse Not IO.File.Exists(file) Then
            status = "404 Not Found"
        Else
            body = IO.File.ReadAllBytes(file)
        End If
        Dim head As Byte() = Text.Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf & "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
        stream.Write(head, 0, head.Length)
        stream.Write(body, 0, body.Length)
    End Sub
End Module
