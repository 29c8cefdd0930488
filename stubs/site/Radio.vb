' The radio service's web player, for www.sirius.com (us) and www.siriuscanada.ca (ca): the
' login page with its captcha, sign-in, the player and its small view listing the stations.
' Mono's WebBrowser sends no form data, so sign-in is a plain stand-in: whoever asks is in, once
' for each login page served; a second login on the same page gets the login page back.

Module Radio

    Private ReadOnly captchas As New Dictionary(Of String, String)
    Private ReadOnly random As New Random()
    Private loginPageUnused As Boolean

    Public Class Station
        Public Category, Genre, Stream, Name As String
        Public Channel As Integer
    End Class

    Public Function Stations() As List(Of Station)
        Dim list As New List(Of Station)
        For Each f As String() In Site.DataRows("stations.txt")
            list.Add(New Station With {.Category = f(0), .Genre = f(1), .Stream = f(2), .Name = f(3), .Channel = Integer.Parse(f(4))})
        Next
        Return list
    End Function

    Private Function Page(ByVal body As String) As Site.Reply
        Return New Site.Reply("<html><head><title>Satellite Radio Player</title></head><body>" & body & "</body></html>")
    End Function

    Public Function Answer(ByVal method As String, ByVal address As System.Uri) As Site.Reply
        Dim path As String = address.AbsolutePath
        Dim query As String = address.Query
        Dim origin As String = "http://" & address.Host
        If path = "/mp/" Then
            ' A new captcha each time: 4 characters for the US site, 6 for Canada's.
            Dim id As String = random.Next(100000, 999999).ToString()
            Dim code As String = ""
            For i As Integer = 1 To If(address.Host = "www.siriuscanada.ca", 6, 4)
                code &= "ABCDEFGHJKLMNPRSTUVWXYZ23456789"(random.Next(31))
            Next
            SyncLock captchas
                captchas(id) = code
                loginPageUnused = True
            End SyncLock
            Return Page("<form method=""post"" action=""" & origin & "/mp/Login/subscriber""><input type=""hidden"" name=""token"" value=""T" & id & """>" & _
                "<input type=""hidden"" name=""captchaID"" value=""" & id & """><img src=""" & origin & "/mp/captcha/image/" & id & ".jpg"">" & _
                "<input name=""username""><input type=""password"" name=""password""><input name=""captcha_response""></form>")
        ElseIf path.StartsWith("/mp/captcha/image/") OrElse path.StartsWith("/mp/captcha/voice/") Then
            Dim code As String = Nothing
            SyncLock captchas
                captchas.TryGetValue(System.IO.Path.GetFileNameWithoutExtension(path), code)
            End SyncLock
            If code Is Nothing Then Return Site.NotFound(address)
            If path.EndsWith(".wav") Then Return New Site.Reply(Tones(code, 0.5), "audio/wav")
            ' Sent as a GIF: Mono's PictureBox loads a JPEG from the web but does not draw it.
            Return Picture(code, 131, 39)
        ElseIf path.StartsWith("/mp/Login/") Then
            Dim unused As Boolean
            SyncLock captchas
                unused = loginPageUnused
                loginPageUnused = False
            End SyncLock
            If Not unused Then Return Answer(method, New System.Uri(origin & "/mp/"))
            Return Page("<p>Welcome to the player.</p><a href=""" & origin & "/mp/player"">Listen now</a>")
        ElseIf path = "/mp/player" AndAlso query.Contains("activity=minimize") Then
            Dim options As String = "<option value=""none"" input=""none"">Select a stream...</option>"
            For Each s As Station In Stations()
                options &= "<option value=""" & System.Net.WebUtility.HtmlEncode(s.Category & "|" & s.Genre & "|" & s.Stream) & """>" & System.Net.WebUtility.HtmlEncode(s.Name) & "</option>"
            Next
            Return Page("<script>var playerType = ""small"";</script><select name=""stream"">" & options & "</select>")
        ElseIf path = "/mp/player" AndAlso query.Contains("activity=selectStream") Then
            Dim stream As String = System.Web.HttpUtility.ParseQueryString(query)("stream")
            Return Page("<p>Now playing.</p><embed src=""" & origin & "/mp/stream/" & System.Uri.EscapeDataString(stream) & ".asx"" type=""application/x-mplayer2"">")
        ElseIf path.StartsWith("/mp/stream/") AndAlso path.EndsWith(".asx") Then
            Return New Site.Reply("<ASX version=""3.0""><ENTRY><REF HREF=""" & origin & path.Replace(".asx", ".wav") & """/></ENTRY></ASX>", "audio/x-ms-wax")
        ElseIf path.StartsWith("/mp/stream/") AndAlso path.EndsWith(".wav") Then
            Return New Site.Reply(Tones(System.IO.Path.GetFileNameWithoutExtension(path), 2), "audio/wav")
        ElseIf path = "/mp/player" Then
            Return Page("<script>var playerType = ""large"";</script><p>The player.</p>")
        ElseIf path.EndsWith(".gif") Then
            Return Picture(System.IO.Path.GetFileNameWithoutExtension(path), 100, 45)
        ElseIf path = "/mp/test/page" Then
            Return Page("<p>A page of the web player.</p>")
        End If
        Return Page("<p>Sorry an error has occurred. Please try again later.</p>")
    End Function

    Private ReadOnly drawing As New Object()

    ''' <summary>
    ''' A GIF image with the given text drawn on it: captchas and logos. One at a time: Mono's
    ''' drawing library crashes the whole site when two requests draw at once.
    ''' </summary>
    Public Function Picture(ByVal text As String, ByVal width As Integer, ByVal height As Integer) As Site.Reply
        SyncLock drawing
            Using image As New System.Drawing.Bitmap(width, height), g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(image), stream As New System.IO.MemoryStream()
                g.Clear(System.Drawing.Color.White)
                g.DrawString(text, New System.Drawing.Font(System.Drawing.FontFamily.GenericSansSerif, 12), System.Drawing.Brushes.Black, 4, 4)
                image.Save(stream, System.Drawing.Imaging.ImageFormat.Gif)
                Return New Site.Reply(stream.ToArray(), "image/gif")
            End Using
        End SyncLock
    End Function

    ''' <summary>
    ''' A WAV with one tone a character, pitched by the character, each the given seconds long:
    ''' the audio captcha, and the stations' streams.
    ''' </summary>
    Private Function Tones(ByVal code As String, ByVal seconds As Double) As Byte()
        Const rate As Integer = 8000
        Dim samples As New List(Of Byte)
        For Each c As Char In code
            For i As Integer = 0 To CInt(rate * seconds) - 1
                samples.Add(CByte(128 + If(i < rate * seconds * 0.7, 60 * Math.Sin(2 * Math.PI * (300 + 10 * AscW(c)) * i / rate), 0)))
            Next
        Next
        Using stream As New System.IO.MemoryStream(), w As New System.IO.BinaryWriter(stream)
            w.Write(System.Text.Encoding.ASCII.GetBytes("RIFF")) : w.Write(36 + samples.Count) : w.Write(System.Text.Encoding.ASCII.GetBytes("WAVEfmt "))
            w.Write(16) : w.Write(CShort(1)) : w.Write(CShort(1)) : w.Write(rate) : w.Write(rate) : w.Write(CShort(1)) : w.Write(CShort(8))
            w.Write(System.Text.Encoding.ASCII.GetBytes("data")) : w.Write(samples.Count) : w.Write(samples.ToArray())
            Return stream.ToArray()
        End Using
    End Function

End Module
