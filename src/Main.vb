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
    ''' The program's own site: the latest version number (version.txt) and the download page.
    ''' </summary>
    Public Const sinetWebsite As String = "http://website.example/"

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

    ''' <summary>
    ''' The web player's page, whose small view lists the stations and tunes them.
    ''' </summary>
    Public ReadOnly Property thePlayerURL() As String
        Get
            Return theCountryURL & "player"
        End Get
    End Property

    Private Sub LoginToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoginToolStripMenuItem.Click
        writeLog(3, "Loading the login page...", False)
        If getURL(theCountryURL, "login") <> "0" Then Exit Sub
        writeLog(5, "done.", True)
        If CaptchaDialog.ShowDialog() <> Windows.Forms.DialogResult.OK Then
            ToolStripStatusLabel1.Text = "Idle"
            Exit Sub
        End If
        writeLog(3, "Logging in...", False)
        If doLogin() <> "0" Then Exit Sub
        writeLog(5, "done.", True)
        If getURL(thePlayerURL, "getstreams") <> "0" Then Exit Sub
        ToolStripStatusLabel1.Text = "Logged in."
        LoginToolStripMenuItem.Enabled = False
        doSetHeights()
    End Sub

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
        checkForUpdates()

        If splash IsNot Nothing Then splash.Invoke(New SplashScreen.UpdateStatusLabel(AddressOf splash.UpdateLabelTextUserSettings))
        TrackBarVolume.Value = My.Settings.sinetVolumeLevel
        doWinBorder()
        doViewChecks()
        doSetHeights(False)
        doPresetMenus()
        ' The "Select a stream..." overlay that getStreams shows lies over the station list.
        LabelComboOverLay.BringToFront()

        If splash IsNot Nothing Then splash.Invoke(New SplashScreen.UpdateStatusLabel(AddressOf splash.UpdateLabelTextSinetSiren))
        JabberClient1.User = My.Settings.sinetUser
        JabberClient1.Connect()
    End Sub

    ''' <summary>
    ''' Shows ToolStripStatusLabelUpdate when the program's site has a newer version than this one.
    ''' </summary>
    Private Sub checkForUpdates()
        Try
            Using web As New System.Net.WebClient()
                Dim latest As New Version(web.DownloadString(sinetWebsite & "version.txt").Trim())
                ToolStripStatusLabelUpdate.Visible = latest > My.Application.Info.Version
            End Using
        Catch ex As Exception
            writeLog(2, "Update check failed: " & ex.Message, True)
        End Try
    End Sub

    Private Sub UpdateCheckTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateCheckTimer.Tick
        checkForUpdates()
    End Sub

    Private Sub ToolStripStatusLabelUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabelUpdate.Click
        openWebPage(sinetWebsite & "download/")
    End Sub

    ''' <summary>
    ''' Opens a page in the desktop's browser; where that cannot start, the log says so. Under
    ''' Mono xdg-open is handed the address, since Mono's Process.Start(url) takes it for a program.
    ''' </summary>
    Public Sub openWebPage(ByVal url As String)
        Try
            If IsRunningOnMono() Then
                Process.Start(New ProcessStartInfo("xdg-open", """" & url & """") With {.UseShellExecute = False})
            Else
                Process.Start(url)
            End If
        Catch ex As Exception
            writeLog(2, "Could not open " & url & ": " & ex.Message, True)
        End Try
    End Sub

    Private Sub WebsiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WebsiteToolStripMenuItem.Click
        openWebPage(sinetWebsite)
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        openWebPage(theCountryURL)
    End Sub

    ''' <summary>
    ''' On KeyUp: under Mono the drop-down takes Enter's KeyDown, and the box gets only its KeyUp.
    ''' </summary>
    Private Sub AmazonItemToolStripTextBox_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles AmazonItemToolStripTextBox.KeyUp
        If e.KeyCode = Keys.Enter Then
            openWebPage("http://www.amazon.com/dp/" & AmazonItemToolStripTextBox.Text.Trim())
        End If
    End Sub

    Private Sub SettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsToolStripMenuItem.Click, SettingsContextMenuItem.Click
        If SettingsDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            doWinBorder()
            doSetHeights(False)
        End If
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click, AboutContextMenuItem.Click
        AboutBox.ShowDialog()
    End Sub

    Private Sub ShowLogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowLogToolStripMenuItem.Click
        AppLogForm.Visible = ShowLogToolStripMenuItem.Checked
    End Sub

    Private Sub ShowBrowserToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowBrowserToolStripMenuItem.Click
        Browser.Visible = ShowBrowserToolStripMenuItem.Checked
    End Sub

    Private Sub ShowWindowContextMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowWindowContextMenuItem.Click
        Me.Show()
        Me.WindowState = FormWindowState.Normal
        Me.Activate()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click, ExitContextMenuItem.Click, PictureBoxClose.Click
        If MessageBox.Show("Are you sure you want to exit SiNet?", "- SiNet -", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Me.Close()
        End If
    End Sub

    Private Sub PictureBoxDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxDown.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private ptOffset As Point

    Private Sub PanelDrag_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelDrag.MouseDown
        ' The offset from the cursor to the window's top-left corner, kept while dragging.
        ptOffset = New Point(Me.Location.X - Control.MousePosition.X, Me.Location.Y - Control.MousePosition.Y)
    End Sub

    Private Sub PanelDrag_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PanelDrag.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim pt As Point = Control.MousePosition
            pt.Offset(ptOffset.X, ptOffset.Y)
            Me.Location = pt
        End If
    End Sub

    ''' <summary>
    ''' The View menu's check marks follow the settings that they toggle.
    ''' </summary>
    Private Sub doViewChecks()
        StationInfoToolStripMenuItem.Checked = My.Settings.sinetShowStationInfo
        ShowCurrentSongToolStripMenuItem.Checked = My.Settings.sinetShowSongName
        ArtistInfoToolStripMenuItem.Checked = My.Settings.sinetMoreInfo
    End Sub

    Private Sub StationInfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StationInfoToolStripMenuItem.Click
        My.Settings.sinetShowStationInfo = Not My.Settings.sinetShowStationInfo
        doViewChecks()
        doSetHeights()
    End Sub

    Private Sub ShowCurrentSongToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowCurrentSongToolStripMenuItem.Click
        My.Settings.sinetShowSongName = Not My.Settings.sinetShowSongName
        doViewChecks()
        doSetHeights()
    End Sub

    Private Sub ArtistInfoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArtistInfoToolStripMenuItem.Click
        My.Settings.sinetMoreInfo = Not My.Settings.sinetMoreInfo
        doViewChecks()
        doSetHeights()
    End Sub

    ''' <summary>
    ''' Under Mono the stream plays in mplayer, which initializePlayer starts once a session.
    ''' </summary>
    Public mplayer As Process

    ''' <summary>
    ''' Hands a command (loadlist, stop, mute, volume) to mplayer, when it runs.
    ''' </summary>
    Public Sub mplayerCommand(ByVal command As String)
        If mplayer Is Nothing OrElse mplayer.HasExited Then Exit Sub
        mplayer.StandardInput.WriteLine(command)
        mplayer.StandardInput.Flush()
    End Sub

    ''' <summary>
    ''' The station list's items playing now and before, for the back-to-previous-station icon.
    ''' </summary>
    Private currentStation As String
    Private previousStation As String

    Private Sub ComboStreamBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboStreamBox.SelectedIndexChanged
        If ComboStreamBox.SelectedItem Is Nothing OrElse ComboStreamBox.SelectedItem = currentStation Then Exit Sub
        LabelComboOverLay.Visible = False
        ' Under Mono a logo still loading makes getStreamDetails' next ImageLocation fail: its load
        ' is cancelled, and the message loop runs until the cancel has landed.
        StreamImage.CancelAsync()
        While StreamImage.ImageLocation <> "" AndAlso StreamImage.ImageLocation <> loadedLogo
            Application.DoEvents()
        End While
        Dim station As String = getStationName(ComboStreamBox.SelectedItem)
        writeLog(3, "Tuning " & station & "...", False)
        If getURL(getLandingPage(thePlayerURL, station)) <> "0" Then Exit Sub
        If getStreamDetails(thePlayerURL, station) <> 0 Then Exit Sub
        writeLog(5, "done.", True)
        doPopulateStation()
        If currentStation IsNot Nothing Then
            previousStation = currentStation
            PictureBoxPrvStation.Visible = True
        End If
        currentStation = ComboStreamBox.SelectedItem
    End Sub

    ''' <summary>
    ''' The logo whose load has ended: StreamImage's ImageLocation when its last LoadCompleted came.
    ''' </summary>
    Private loadedLogo As String

    Private Sub StreamImage_LoadCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles StreamImage.LoadCompleted
        loadedLogo = StreamImage.ImageLocation
    End Sub

    Private Sub Main_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        mplayerCommand("quit")
        JabberClient1.Close()
        ' Taken off the tray now: under Mono, disposing a tray icon that showed a balloon fails.
        NotifyIconMain.Visible = False
    End Sub

    Private Sub PictureBoxPrvStation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxPrvStation.Click
        ComboStreamBox.SelectedItem = previousStation
    End Sub

    Private Sub LabelComboOverLay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelComboOverLay.Click
        ComboStreamBox.DroppedDown = True
    End Sub

    Private Sub ButtonStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonStop.Click, StopControlsContextMenuItem.Click
        If AxWindowsMediaPlayer1.playState = WMPLib.WMPPlayState.wmppsPlaying Then
            AxWindowsMediaPlayer1.Ctlcontrols.stop()
            mplayerCommand("stop")
        Else
            AxWindowsMediaPlayer1.Ctlcontrols.play()
            mplayerCommand("loadlist """ & AxWindowsMediaPlayer1.URL & """")
        End If
        iconifyPlayer()
    End Sub

    Private Sub ButtonMute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMute.Click, MuteControlsContextMenuItem.Click
        AxWindowsMediaPlayer1.settings.mute = Not AxWindowsMediaPlayer1.settings.mute
        mplayerCommand("mute " & If(AxWindowsMediaPlayer1.settings.mute, 1, 0))
        iconifyPlayer()
    End Sub

    Private Sub TrackBarVolume_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarVolume.Scroll
        AxWindowsMediaPlayer1.settings.volume = TrackBarVolume.Value
        mplayerCommand("volume " & TrackBarVolume.Value & " 1")
        My.Settings.sinetVolumeLevel = TrackBarVolume.Value
    End Sub

    Private Sub StationGuideToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StationGuideToolStripMenuItem.Click, StationGuideContextItem.Click
        Guide.Show()
        Guide.Activate()
    End Sub

    Private Sub AddEditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddEditToolStripMenuItem.Click
        Dim presets As New List(Of String)
        If My.Settings.sinetPresets IsNot Nothing Then presets.AddRange(My.Settings.sinetPresets.Cast(Of String)())
        If currentStation IsNot Nothing AndAlso Not presets.Contains(getStationName(currentStation)) Then presets.Add(getStationName(currentStation))
        Dim answer As String = InputBox("Your preset stations, separated by commas:", "- SiNet Presets -", String.Join(", ", presets.ToArray()))
        If answer = "" Then Exit Sub
        My.Settings.sinetPresets = New System.Collections.Specialized.StringCollection()
        For Each preset As String In answer.Split(","c)
            If preset.Trim() <> "" Then My.Settings.sinetPresets.Add(preset.Trim())
        Next
        doPresetMenus()
    End Sub

    ''' <summary>
    ''' Both Presets menus, the main one after Add/Edit... and the tray's, list the presets.
    ''' </summary>
    Private Sub doPresetMenus()
        While PresetsMenuItem.DropDownItems.Count > 1
            PresetsMenuItem.DropDownItems.RemoveAt(1)
        End While
        PresetsToolStripMenuItem.DropDownItems.Clear()
        If My.Settings.sinetPresets Is Nothing Then Exit Sub
        For Each preset As String In My.Settings.sinetPresets
            PresetsMenuItem.DropDownItems.Add(preset, Nothing, AddressOf PresetItem_Click)
            PresetsToolStripMenuItem.DropDownItems.Add(preset, Nothing, AddressOf PresetItem_Click)
        Next
    End Sub

    Private Sub PresetItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not tuneStation(CType(sender, ToolStripItem).Text) Then
            MessageBox.Show("Log in to listen to " & CType(sender, ToolStripItem).Text & ".", "- SiNet Info -", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Selects, and so plays, the station list's item of the named station; False when the list
    ''' has none.
    ''' </summary>
    Private Function tuneStation(ByVal station As String) As Boolean
        For Each item As String In ComboStreamBox.Items
            If getStationName(item) = station Then
                ComboStreamBox.SelectedItem = item
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' The songs heard this session, "time  station  artist - title", for the song archive.
    ''' </summary>
    Private songArchive As New List(Of String)

    ''' <summary>
    ''' The song feed: one message a song on any channel, "channel|artist|title". A song on the
    ''' current station's channel is shown, kept in the archive and looked up for its album; any
    ''' song may raise a siren.
    ''' </summary>
    Private Sub JabberClient1_OnMessage(ByVal sender As Object, ByVal msg As jabber.protocol.client.Message) Handles JabberClient1.OnMessage
        Dim song() As String = msg.Body.Split("|"c)
        If song.Length < 3 Then Exit Sub
        checkSirens(Val(song(0)), song(1), song(2))
        If currentStation Is Nothing OrElse Val(ReturnDigits(currentStation.Replace(getStationName(currentStation), ""))) <> Val(song(0)) Then Exit Sub
        artist = song(1)
        title = song(2)
        If My.Settings.sinetShowSongName Then
            LabelSongArtist.Text = artist
            LabelSongTitle.Text = title
        End If
        songArchive.Add(Now.ToShortTimeString & "  " & getStationName(currentStation) & "  " & artist & " - " & title)
        ShowSongArchiveToolStripMenuItem.Enabled = True
        If My.Settings.sinetMoreInfo Then
            Try
                If getAmazonAlbumCover(artist, title) = 5 Then noResults("Sorry, no album was found for this song.")
            Catch ex As Exception
                writeLog(2, "Album lookup failed: " & ex.Message, True)
                noResults("Sorry, the album information could not be loaded.")
            End Try
        End If
        doSetHeights()
    End Sub

    ''' <summary>
    ''' A siren is "station|artist|title", a blank part matching anything. A song that matches
    ''' one raises the tray balloon and joins the recent sirens.
    ''' </summary>
    Private Sub checkSirens(ByVal channel As Integer, ByVal songArtist As String, ByVal songTitle As String)
        If My.Settings.sinetSirens Is Nothing Then Exit Sub
        Dim station As String = xmlGetStationName(channel)
        For Each siren As String In My.Settings.sinetSirens
            Dim part() As String = siren.Split("|"c)
            If (part(0) = "" OrElse part(0).ToLower = station.ToLower) AndAlso (part(1) = "" OrElse part(1).ToLower = songArtist.ToLower) AndAlso (part(2) = "" OrElse part(2).ToLower = songTitle.ToLower) Then
                Dim found As String = songArtist & " - " & songTitle & " on " & station
                NotifyIconMain.BalloonTipText = found
                NotifyIconMain.ShowBalloonTip(10000)
                ToolStripComboBoxRecentSirens.Items.Insert(0, found)
                ToolStripComboBoxRecentSirens.Enabled = True
                Exit Sub
            End If
        Next
    End Sub

    Private Sub ToolStripComboBoxRecentSirens_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBoxRecentSirens.SelectedIndexChanged
        Dim found As String = ToolStripComboBoxRecentSirens.SelectedItem
        If found Is Nothing Then Exit Sub
        tuneStation(found.Substring(found.LastIndexOf(" on ") + 4))
    End Sub

    Private Sub AddArtistSirenMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddArtistSirenMenuItem.Click, AddTitleOnlySirenMenuItem.Click, AddArtistTitleSirenMenuItem.Click, AddStationArtistSirenMenuItem.Click, AddStationArtistTitleSirenMenuItem.Click, AddStationTitleSirenMenuItem.Click
        If currentStation Is Nothing OrElse title = "" Then Exit Sub
        Dim station As String = ""
        Dim sirenArtist As String = ""
        Dim sirenTitle As String = ""
        If sender Is AddStationArtistSirenMenuItem OrElse sender Is AddStationArtistTitleSirenMenuItem OrElse sender Is AddStationTitleSirenMenuItem Then station = getStationName(currentStation)
        If sender IsNot AddTitleOnlySirenMenuItem AndAlso sender IsNot AddStationTitleSirenMenuItem Then sirenArtist = artist
        If sender IsNot AddArtistSirenMenuItem AndAlso sender IsNot AddStationArtistSirenMenuItem Then sirenTitle = title
        Dim siren As String = station & "|" & sirenArtist & "|" & sirenTitle
        If MessageBox.Show("Raise a siren for " & siren.Replace("||", "|any|").Trim("|"c).Replace("|", ", ") & "?", "- SiNet Siren -", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then Exit Sub
        If My.Settings.sinetSirens Is Nothing Then My.Settings.sinetSirens = New System.Collections.Specialized.StringCollection()
        If Not My.Settings.sinetSirens.Contains(siren) Then My.Settings.sinetSirens.Add(siren)
    End Sub

    Private Sub SongAlertsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SongAlertsToolStripMenuItem.Click
        If My.Settings.sinetSirens Is Nothing Then My.Settings.sinetSirens = New System.Collections.Specialized.StringCollection()
        Using sirens As New ListDialog("- SiNet Song Alerts -", My.Settings.sinetSirens, My.Settings.sinetSirens)
            sirens.ShowDialog()
        End Using
    End Sub

    Private Sub ShowSongArchiveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowSongArchiveToolStripMenuItem.Click
        Using archive As New ListDialog("- SiNet Song Archive -", songArchive)
            archive.ShowDialog()
        End Using
    End Sub

    Private Sub LinkLabelBuy_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabelBuy.LinkClicked, PictureBoxAlbumArt.Click
        openWebPage(buyURL)
    End Sub

    Private Sub LinkLabelBuyMP3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabelBuyMP3.LinkClicked
        openWebPage(buyMP3)
    End Sub

    Private Sub PictureBoxScrollUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxScrollUp.Click
        ListBoxTracks.TopIndex = Math.Max(0, ListBoxTracks.TopIndex - 1)
    End Sub

    Private Sub PictureBoxScrollDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxScrollDown.Click
        ListBoxTracks.TopIndex = ListBoxTracks.TopIndex + 1
    End Sub

End Class
