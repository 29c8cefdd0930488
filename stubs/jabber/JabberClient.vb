' Stand-in for the jabber-net client library (jabber.client.JabberClient), which no package
' registry serves. It does not speak XMPP: Connect polls the song feed of the chat server
' (http://<Server>/feed, through the proxy the program uses for every request) and raises
' OnMessage on InvokeControl's thread for each message the feed posts after Connect.

Namespace jabber.protocol.client

    Public Class Message

        Public Property Body As String

    End Class

End Namespace

Namespace jabber.client

    Public Delegate Sub MessageHandler(ByVal sender As Object, ByVal msg As jabber.protocol.client.Message)

    Public Class JabberClient
        Inherits System.ComponentModel.Component

        Public Property AutoLogin As Boolean
        Public Property AutoReconnect As Single
        Public Property AutoStartCompression As Boolean
        Public Property AutoStartTLS As Boolean
        Public Property InvokeControl As System.ComponentModel.ISynchronizeInvoke
        Public Property KeepAlive As Single
        Public Property LocalCertificate As System.Security.Cryptography.X509Certificates.X509Certificate
        Public Property Password As String
        Public Property Priority As Integer
        Public Property Resource As String
        Public Property Server As String
        Public Property User As String

        Public Event OnMessage As MessageHandler

        ''' <summary>How often the feed is asked for new messages.</summary>
        Public Shared PollInterval As Integer = 1000

        Private poller As System.Threading.Thread
        Private connected As Boolean

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As System.ComponentModel.IContainer)
            container.Add(Me)
        End Sub

        Public Sub Connect()
            If connected Then Exit Sub
            connected = True
            poller = New System.Threading.Thread(AddressOf Poll)
            poller.IsBackground = True
            poller.Start()
        End Sub

        Public Sub Close()
            connected = False
        End Sub

        ' The feed answers "after=N" with the newest message number on its first line, then one
        ' line "number<TAB>body" for each message numbered above N; without N, the number only.
        Private Sub Poll()
            Dim lastSeen As Integer? = Nothing
            While connected
                Try
                    Using web As New System.Net.WebClient()
                        Dim lines() As String = web.DownloadString("http://" & Server & "/feed?after=" & If(lastSeen.HasValue, lastSeen.ToString, "")).Split(New Char() {ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
                        Dim newest As Integer = Integer.Parse(lines(0).Trim())
                        If lastSeen.HasValue Then
                            For i As Integer = 1 To lines.Length - 1
                                Dim parts() As String = lines(i).Split(New Char() {ControlChars.Tab}, 2)
                                Deliver(New jabber.protocol.client.Message With {.Body = parts(1).TrimEnd(ControlChars.Cr)})
                            Next
                        End If
                        lastSeen = newest
                    End Using
                Catch ex As Exception
                    ' The chat server is away; the next poll tries again.
                End Try
                System.Threading.Thread.Sleep(PollInterval)
            End While
        End Sub

        Private Sub Deliver(ByVal msg As jabber.protocol.client.Message)
            If Not connected Then Exit Sub
            If InvokeControl IsNot Nothing AndAlso InvokeControl.InvokeRequired Then
                InvokeControl.BeginInvoke(New MessageHandler(AddressOf RaiseMessage), New Object() {Me, msg})
            Else
                RaiseMessage(Me, msg)
            End If
        End Sub

        Private Sub RaiseMessage(ByVal sender As Object, ByVal msg As jabber.protocol.client.Message)
            RaiseEvent OnMessage(sender, msg)
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            connected = False
            MyBase.Dispose(disposing)
        End Sub

    End Class

End Namespace
