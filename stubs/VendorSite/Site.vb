' Stand-in for the maker's web site (vendor.example, www.vendor.example, familysoft.example and the
' like), which these machines cannot reach. The program reaches it as its HTTP proxy (http_proxy):
' a GET for any of those addresses is answered with the file held under that path in site/, and
' anything else with 404. site/AnyDesk.exe is a blank placeholder for the download of AnyDesk, another
' maker's remote-support program, which is not rebuilt. Start: mono VendorSite.exe [port], 8085 unless given.
Public Module Site
    Sub Main(args() As String)
        Serve(New Net.Sockets.TcpListener(Net.IPAddress.Loopback, If(args.Length > 0, CInt(args(0)), 8085)), IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "site"))
    End Sub

    ''' <summary>Answers one request at a time until the listener is stopped.</summary>
    Sub Serve(listener As Net.Sockets.TcpListener, root As String)
        listener.Start()
        Do
            Dim client As Net.Sockets.TcpClient
            Try
                client = listener.AcceptTcpClient()
            Catch ex As Net.Sockets.SocketException
                Return
            End Try
            Try
                Answer(client.GetStream(), root)
            Catch ex As IO.IOException
                ' The client hung up before its answer.
            End Try
            client.Close()
        Loop
    End Sub

    Private Sub Answer(stream As IO.Stream, root As String)
        Dim reader As New IO.StreamReader(stream)
        Dim request = (reader.ReadLine() & "  ").Split(" "c)
        Do While Not String.IsNullOrEmpty(reader.ReadLine())
        Loop
        Dim address As Uri = Nothing
        Dim file = ""
        If request(0) = "GET" AndAlso Uri.TryCreate(request(1), UriKind.Absolute, address) Then file = IO.Path.Combine(root, Uri.UnescapeDataString(address.AbsolutePath).TrimStart("/"c))
        Dim found = IO.File.Exists(file)
        Dim body = If(found, IO.File.ReadAllBytes(file), Text.Encoding.ASCII.GetBytes("Not found"))
        Dim head = Text.Encoding.ASCII.GetBytes(If(found, "HTTP/1.1 200 OK", "HTTP/1.1 404 Not Found") & vbCrLf & "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
        stream.Write(head, 0, head.Length)
        stream.Write(body, 0, body.Length)
    End Sub
End Module
