' Stand-in for every web host the program names. The program reaches it as its http_proxy, so
' each request arrives with the whole address and is answered by its host. It is a plain
' stand-in, not a copy of those services: it serves just the pages and data that the program
' reads. Run: mono site.exe <port> [seconds a song, 20]; each request is logged on standard output.

Module Site

    Public Class Reply
        Public Status As String = "200 OK"
        Public ContentType As String = "text/html"
        Public Body As Byte()

        Public Sub New(ByVal text As String, Optional ByVal type As String = "text/html")
            Body = System.Text.Encoding.UTF8.GetBytes(text)
            ContentType = type
        End Sub

        Public Sub New(ByVal data As Byte(), ByVal type As String)
            Body = data
            ContentType = type
        End Sub
    End Class

    Public Function NotFound(ByVal address As System.Uri) As Reply
        Return New Reply("<html><body>Not found: " & address.AbsolutePath & "</body></html>") With {.Status = "404 Not Found"}
    End Function

    Sub Main(ByVal args As String())
        Dim listener As New System.Net.Sockets.TcpListener(System.Net.IPAddress.Loopback, Integer.Parse(args(0)))
        listener.Start()
        Feed.Start(If(args.Length > 1, Integer.Parse(args(1)), 20))
        Console.WriteLine("site: listening on 127.0.0.1:" & args(0))
        While True
            Dim client As System.Net.Sockets.TcpClient = listener.AcceptTcpClient()
            System.Threading.ThreadPool.QueueUserWorkItem(AddressOf Serve, client)
        End While
    End Sub

    Private Sub Serve(ByVal state As Object)
        Using client As System.Net.Sockets.TcpClient = CType(state, System.Net.Sockets.TcpClient)
            Try
                Dim stream As System.Net.Sockets.NetworkStream = client.GetStream()
                Dim head As String = ReadHead(stream)
                Dim lines() As String = head.Split(New String() {vbCrLf}, StringSplitOptions.None)
                Dim request() As String = lines(0).Split(" "c)
                Dim host As String = ""
                Dim length As Integer = 0
                Dim agent As String = ""
                For Each line As String In lines
                    If line.ToLower.StartsWith("user-agent:") Then agent = line.Substring(11).Trim()
                    If line.ToLower.StartsWith("host:") Then host = line.Substring(5).Trim()
                    If line.ToLower.StartsWith("content-length:") Then length = Integer.Parse(line.Substring(15).Trim())
                Next
                ' Only a body sized by Content-Length is read; a chunked request body, which
                ' HTTP/1.1 servers must accept, is left unread here.
                Dim body(length - 1) As Byte
                Dim got As Integer = 0
                While got < length
                    got += stream.Read(body, got, length - got)
                End While
                ' Through a proxy the request line holds the whole address; asked directly, the
                ' Host header names the site.
                Dim address As System.Uri = If(request(1).StartsWith("http://"), New System.Uri(request(1)), New System.Uri("http://" & host & request(1)))
                Dim response As Reply
                Try
                    response = Answer(request(0), address, System.Text.Encoding.UTF8.GetString(body))
                Catch ex As Exception
                    response = New Reply("<html><body>" & ex.Message & "</body></html>") With {.Status = "500 Internal Server Error"}
                End Try
                Console.WriteLine("site: " & request(0) & " " & address.ToString & " -> " & response.Status & " (" & agent & ")")
                ' Every reply closes its connection, so no connection is kept open for further
                ' requests as a real host may do.
                Dim header As String = "HTTP/1.1 " & response.Status & vbCrLf & "Content-Type: " & response.ContentType & vbCrLf & _
                    "Content-Length: " & response.Body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf
                Dim headBytes() As Byte = System.Text.Encoding.ASCII.GetBytes(header)
                stream.Write(headBytes, 0, headBytes.Length)
                If request(0) <> "HEAD" Then stream.Write(response.Body, 0, response.Body.Length)
            Catch ex As Exception
                Console.WriteLine("site: " & ex.Message)
            End Try
        End Using
    End Sub

    Private Function ReadHead(ByVal stream As System.IO.Stream) As String
        Dim head As New System.Text.StringBuilder()
        While Not head.ToString.EndsWith(vbCrLf & vbCrLf)
            Dim b As Integer = stream.ReadByte()
            If b < 0 Then Exit While
            head.Append(ChrW(b))
        End While
        Return head.ToString
    End Function

    Public Function DataText(ByVal name As String) As String
        Return System.IO.File.ReadAllText(System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", name))
    End Function

    ''' <summary>A data file's lines, each split at "|"; blank and "#" comment lines left out.</summary>
    Public Function DataRows(ByVal name As String) As List(Of String())
        Dim rows As New List(Of String())
        For Each line As String In DataText(name).Split(New Char() {ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
            If line.Trim() <> "" AndAlso Not line.StartsWith("#") Then rows.Add(line.Trim().Split("|"c))
        Next
        Return rows
    End Function

    Public Function Answer(ByVal method As String, ByVal address As System.Uri, ByVal body As String) As Reply
        Select Case address.Host
            Case "www.google.com"
                ' Every address on this host gets this same fixed page whatever its query, unlike
                ' the real search site, which answers with results.
                Return New Reply("<html><head><title>Search</title></head><body>Search</body></html>")
            Case "www.sirius.com", "www.siriuscanada.ca"
                Return Radio.Answer(method, address)
            Case "chat-server.example"
                Return Feed.Answer(address)
            Case "ecs.amazonaws.com"
                Return Albums.Answer(address)
            Case "website.example"
                If address.AbsolutePath = "/version.txt" Then Return New Reply(DataText("version.txt"), "text/plain")
                Return New Reply("<html><body>SiNet: the latest version to download.</body></html>")
        End Select
        Return NotFound(address)
    End Function

End Module
