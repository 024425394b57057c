' Stand-in for the channel-list update server (www.listupdates.example), which cannot be had here.
' Usage: UpdateServer.exe FOLDER PORT. It serves the files of FOLDER by their URL path, answers 404
' for any other path, and listens on 127.0.0.1 only. It takes proxy-form requests
' (GET http://host/path HTTP/1.1), so http_proxy=http://127.0.0.1:PORT points the program at it.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Module UpdateServer

    Sub Main(ByVal args() As String)
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(1)))
        listener.Start()
        Do
            Using client As TcpClient = listener.AcceptTcpClient()
                Dim stream As NetworkStream = client.GetStream()
                Dim reader As New StreamReader(stream, Encoding.ASCII)
                Dim target As String = reader.ReadLine().Split(" "c)(1)
                Do While reader.ReadLine() <> ""
                Loop
                ' An absolute target (proxy form) replaces the base; dot segments are resolved away.
                Dim urlPath As String = New Uri(New Uri("http://localhost/"), target).AbsolutePath
                Dim file As String = Path.Combine(args(0), urlPath.TrimStart("/"c))
                Dim body() As Byte = New Byte() {}
                Dim status As String = "404 Not Found"
                If System.IO.File.Exists(file) Then
                    body = System.IO.File.ReadAllBytes(file)
                    status = "200 OK"
                End If
                Dim head() As Byte = Encoding.ASCII.GetBytes("HTTP/1.1 " & status & vbCrLf & "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
                stream.Write(head, 0, head.Length)
                stream.Write(body, 0, body.Length)
            End Using
        Loop
    End Sub

End Module
