Public Class Main

    ''' <summary>
    ''' The captcha answer; CaptchaDialog sets it and doLogin sends it.
    ''' </summary>
    Public captchaCode As String

    ''' <summary>
    ''' Under Mono the external mplayer is started once a session; initializePlayer sets this.
    ''' </summary>
    Public mplayerOpen As Boolean = False

    ''' <summary>
    ''' doSetHeights works these out and rolls the window between them, rollSpeed pixels a step.
    ''' </summary>
    Public minHeight As Integer
    Public maxHeight As Integer
    Public rollSpeed As Integer = 1

    ''' <summary>
    ''' The current song, and the album and MP3 pages that the album lookup found for it.
    ''' </summary>
    Public artist As String = ""
    Public title As String = ""
    Public buyURL As String
    Public buyMP3 As String

    ''' <summary>
    ''' The web player of the country in the settings: "ca" is Canada's, anything else the US one.
    ''' </summary>
    Public ReadOnly Property theCountryURL() As String
        Get
            If My.Settings.sinetCountry = "ca" Then
                Return "http://www.siriuscanada.ca/mp/"
            End If
            Return "http://www.sirius.com/mp/"
        End Get
    End Property

    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The splash screen runs on its own thread, so its label is set through Invoke.
        Dim splash As SplashScreen = TryCast(My.Application.SplashScreen, SplashScreen)
        If splash Is Nothing OrElse Not splash.IsHandleCreated Then splash = Nothing

        If splash IsNot Nothing Then splash.Invoke(New SplashScreen.UpdateStatusLabel(AddressOf splash.UpdateLabelTextInternetConnection))
        writeLog(3, "Checking internet connection...", False)
        If IsConnectionAvailable() Then
            writeLog(5, "done.", True)
        Else
            writeLog(5, "no connection found!", True)
            ToolStripStatusLabel1.Text = "No internet connection found!"
        End If

        If splash IsNot Nothing Then splash.Invoke(New SplashScreen.UpdateStatusLabel(AddressOf splash.UpdateLabelTextUpdates))

        If splash IsNot Nothing Then splash.Invoke(New SplashScreen.UpdateStatusLabel(AddressOf splash.UpdateLabelTextUserSettings))
        TrackBarVolume.Value = My.Settings.sinetVolumeLevel
        doWinBorder()
        doSetHeights(False)

        If splash IsNot Nothing Then splash.Invoke(New SplashScreen.UpdateStatusLabel(AddressOf splash.UpdateLabelTextSinetSiren))
    End Sub

End Class
