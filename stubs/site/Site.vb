' Stand-in for the ranking site that Form1 queries, which cannot be reached here. It listens on
' 127.0.0.1 at the port given as its first argument (8080 when none is given) and answers a GET for
' /baidu/<domain>, whatever host the request names, with <domain>.html from its pages folder (the
' second argument, or pages/ beside it), and with 404 otherwise. The program reaches it through
' http_proxy=http://127.0.0.1:<port>, which sends every request for the site's host here.
Imports System.Net
Imports System.Net.Sockets

Public Module Site

    Sub Main(ByVal args() As String)
        Dim listener As New TcpListener(IPAddress.Loopback, If(args.Length > 0, CInt(args(0)), 8080))
        listener.Start()
        Serve(listener, If(args.Length > 1, args(1), IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "pages")))
    End Sub

    Public Sub Serve(ByVal listener As TcpListener, ByVal pages As String)
        Do
            Using connection = listener.AcceptTcpClient(), stream = connection.GetStream()
                Try
                    Dim reader As New IO.StreamReader(stream)
                    ' "GET http://host/baidu/<domain> HTTP/1.1" through a proxy, "GET /baidu/<domain> HTTP/1.1" without.
                    Dim line = reader.ReadLine()
                    ' A request that is stopped before it is sent closes the connection with no line.
                    If line Is Nothing Then Continue Do
                    Dim request = line.Split(" "c)
                    Do While reader.ReadLine() <> ""
                    Loop
                    Dim path = New Uri(New Uri("http://localhost/"), request(1)).AbsolutePath
                    Dim file = IO.Path.Combine(pages, Uri.UnescapeDataString(path.Substring(path.LastIndexOf("/"c) + 1)) & ".html")
                    Dim found = request(0) = "GET" AndAlso path.StartsWith("/baidu/") AndAlso IO.File.Exists(file)
                    Dim body = If(found, IO.File.ReadAllBytes(file), Text.Encoding.UTF8.GetBytes("Not found"))
                    Dim head = Text.Encoding.ASCII.GetBytes(If(found, "HTTP/1.1 200 OK", "HTTP/1.1 404 Not Found") & vbCrLf &
                        "Content-Type: text/html; charset=utf-8" & vbCrLf & "Content-Length: " & body.Length & vbCrLf &
                        "Connection: close" & vbCrLf & vbCrLf)
                    stream.Write(head, 0, head.Length)
                    stream.Write(body, 0, body.Length)
                Catch ex As IO.IOException
                    ' Stopped while the request or the answer went through: the client has gone.
                End Try
            End Using
        Loop
    End Sub

End Module
