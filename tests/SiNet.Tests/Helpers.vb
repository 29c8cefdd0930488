''' <summary>
''' What the tests share: reading the site's log and the pages opened, answering the program's
''' modal dialogs, raising events and pumping the message loop.
''' </summary>
Public Class Helpers

    ''' <summary>
    ''' Answers the next modal dialog the program shows: fill runs on it first, then it closes
    ''' with the given result. Stopping the timer it returns cancels the answer.
    ''' </summary>
    Public Shared Function AnswerDialog(ByVal result As DialogResult, Optional ByVal fill As Action(Of Form) = Nothing) As Timer
        Dim timer As New Timer With {.Interval = 100}
        Dim seen As Form = Nothing
        ' A dialog is answered on the tick after the one that first saw it, once its Load is over.
        AddHandler timer.Tick, Sub()
                                   For Each open As Form In Application.OpenForms
                                       If open.Modal AndAlso open Is seen Then
                                           timer.Stop()
                                           If fill IsNot Nothing Then fill(open)
                                           If open.Visible Then open.DialogResult = result
                                           Exit Sub
                                       ElseIf open.Modal Then
                                           seen = open
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Return timer
    End Function

    ''' <summary>Keeps the message loop going for a while, so that timers and feeds can run.</summary>
    Public Shared Sub Pump(ByVal milliseconds As Integer, Optional ByVal done As Func(Of Boolean) = Nothing)
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        While Now < until AndAlso (done Is Nothing OrElse Not done())
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    ''' <summary>
    ''' Raises an event the way the control itself does, through its protected On... method, so
    ''' that the program's Handles clauses run: Raise(box, "OnClick") is a click on box.
    ''' </summary>
    Public Shared Sub Raise(ByVal target As Object, ByVal onMethod As String, Optional ByVal e As EventArgs = Nothing)
        Dim method As Reflection.MethodInfo = target.GetType().GetMethod(onMethod, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public)
        method.Invoke(target, New Object() {If(e, EventArgs.Empty)})
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Waits up to five seconds for the stand-in site to log a request whose line holds text.
    ''' </summary>
    Public Shared Function SiteGot(ByVal text As String) As Boolean
        Return Recorded("SINET_SITE_LOG", Function(record) record.Contains(text))
    End Function

    ''' <summary>
    ''' Waits up to five seconds for xdg-open to hand url to the browser, which tests/run.sh
    ''' points at a script that records each address it is given.
    ''' </summary>
    Public Shared Function Opened(ByVal url As String) As Boolean
        Return Recorded("SINET_PAGES", Function(record) Array.IndexOf(record.Split(ControlChars.Lf), url) >= 0)
    End Function

    Private Shared Function Recorded(ByVal file As String, ByVal found As Func(Of String, Boolean)) As Boolean
        Dim until As Date = Now.AddSeconds(5)
        Do
            Using reader As New IO.StreamReader(New IO.FileStream(Environment.GetEnvironmentVariable(file), IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite))
                If found(reader.ReadToEnd()) Then Return True
            End Using
            Pump(100)
        Loop While Now < until
        Return False
    End Function

    ''' <summary>
    ''' Posts a song to the stand-in song feed, then keeps the message loop going until done.
    ''' </summary>
    Public Shared Sub PostSong(ByVal channel As Integer, ByVal artist As String, ByVal title As String, ByVal done As Func(Of Boolean))
        Using web As New Net.WebClient()
            web.DownloadString("http://chat-server.example/post?channel=" & channel & "&artist=" & Uri.EscapeDataString(artist) & "&title=" & Uri.EscapeDataString(title))
        End Using
        Pump(8000, done)
    End Sub

    ''' <summary>
    ''' Signs in through the login item as a user would, typing a code of the captcha's length.
    ''' </summary>
    Public Shared Sub SignIn()
        If Not Main.LoginToolStripMenuItem.Enabled Then Exit Sub
        AnswerDialog(DialogResult.OK, Sub(dialog)
                                          Dim captcha As SiNet.CaptchaDialog = CType(dialog, SiNet.CaptchaDialog)
                                          captcha.TextBoxCaptchaCode.Text = "ABCDEF".Substring(0, captcha.TextBoxCaptchaCode.MaxLength)
                                          captcha.ButtonVerify.PerformClick()
                                      End Sub)
        Main.LoginToolStripMenuItem.PerformClick()
    End Sub

    ''' <summary>A new main window, signed out, with the settings' defaults for the country and order.</summary>
    Public Shared Sub NewMain()
        SiNet.My.MyProject.Forms.Main.Close()
        SiNet.My.MyProject.Forms.Main = Nothing
        SiNet.My.MySettings.Default.sinetCountry = "us"
        SiNet.My.MySettings.Default.sinetSortByName = True
    End Sub

    Public Shared ReadOnly Property Main As SiNet.Main
        Get
            Dim form As SiNet.Main = SiNet.My.MyProject.Forms.Main
            If Not form.Visible Then form.Show()
            Application.DoEvents()
            Return form
        End Get
    End Property

End Class
