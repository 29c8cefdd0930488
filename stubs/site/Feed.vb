' The chat server's song feed (chat-server.example): one message a song, "channel|artist|title".
' Every channel of the playlist moves to its next song every few seconds; /post adds a song at
' once. /feed?after=N answers the newest message number, then each message numbered above N
' ("number<TAB>body" a line); without N, the newest number alone.

Module Feed

    Private ReadOnly messages As New List(Of String)
    Private ReadOnly playing As New Dictionary(Of String, Integer)
    Private rotation As System.Threading.Timer

    Public Sub Start(ByVal seconds As Integer)
        rotation = New System.Threading.Timer(AddressOf NextSongs, Nothing, 0, seconds * 1000)
    End Sub

    Private Sub NextSongs(ByVal state As Object)
        Dim songs As New Dictionary(Of String, List(Of String))
        For Each f As String() In Site.DataRows("playlist.txt")
            If Not songs.ContainsKey(f(0)) Then songs(f(0)) = New List(Of String)
            songs(f(0)).Add(String.Join("|", f))
        Next
        SyncLock messages
            For Each channel As String In songs.Keys
                Dim turn As Integer = If(playing.ContainsKey(channel), playing(channel) + 1, 0)
                playing(channel) = turn
                messages.Add(songs(channel)(turn Mod songs(channel).Count))
            Next
        End SyncLock
    End Sub

    Public Function Answer(ByVal address As System.Uri) As Site.Reply
        Dim query As System.Collections.Specialized.NameValueCollection = System.Web.HttpUtility.ParseQueryString(address.Query)
        SyncLock messages
            If address.AbsolutePath = "/post" Then
                messages.Add(query("channel") & "|" & query("artist") & "|" & query("title"))
                Return New Site.Reply("posted " & (messages.Count - 1), "text/plain")
            ElseIf address.AbsolutePath = "/feed" Then
                Dim text As New System.Text.StringBuilder((messages.Count - 1) & vbLf)
                If query("after") <> "" Then
                    For i As Integer = Integer.Parse(query("after")) + 1 To messages.Count - 1
                        text.Append(i & vbTab & messages(i) & vbLf)
                    Next
                End If
                Return New Site.Reply(text.ToString, "text/plain")
            End If
        End SyncLock
        Return Site.NotFound(address)
    End Function

End Module
