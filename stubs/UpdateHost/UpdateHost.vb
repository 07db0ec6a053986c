' Stand-in for the update host www.verify-host.example, which is not reachable here.
' Usage: UpdateHost.exe PORT FOLDER. It listens on 127.0.0.1:PORT and answers each GET with the
' file of that name from FOLDER, or 404 when there is none. The program reaches it as its HTTP
' proxy (http_proxy=http://127.0.0.1:PORT), so the request line may hold an absolute URL.

Public Module UpdateHost

    Sub Main(ByVal args() As String)
        Serve(CInt(args(0)), args(1))
    End Sub

    Public Sub Serve(ByVal port As Integer, ByVal folder As String)
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                Answer(client.GetStream(), folder)
            End Using
        Loop
    End Sub

    Sub Answer(ByVal stream As NetworkStream, ByVal folder As String)
        Dim reader As New StreamReader(stream, Encoding.ASCII)
        Dim request() As String = Split(reader.ReadLine(), " ")
        Do While reader.ReadLine() <> ""
        Loop
        Dim target As String = request(1)
        If target.StartsWith("http://") Then target = New Uri(target).AbsolutePath
        Dim file As String = Path.Combine(folder, Path.GetFileName(Uri.UnescapeDataString(target)))
        Dim status As String = "404 Not Found"
        Dim body() As Byte = {}
        If request(0) = "GET" AndAlso IO.File.Exists(file) Then
            status = "200 OK"
            body = IO.File.ReadAllBytes(file)
        End If
        Dim head() As Byte = Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf & "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
        stream.Write(head, 0, head.Length)
        stream.Write(body, 0, body.Length)
    End Sub
End Module
