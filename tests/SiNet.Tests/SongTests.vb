''' <summary>
''' Now playing, album info, sirens and the song archive, through the song feed and the album
''' web service.
''' </summary>
<TestFixture>
Public Class SongTests

    ''' <summary>
    ''' This is the main window of the current test, signed in and tuned to Lithium by the setup.
    ''' </summary>
    Private main As SiNet.Main

    <SetUp>
    Public Sub PlayingLithium()
        ' Sirens are cleared so each test starts with none and the list counts are exact.
        Helpers.NewMain()
        SiNet.My.MySettings.Default.sinetSirens = Nothing
        main = Helpers.Main
        Helpers.SignIn()
        main.ComboStreamBox.SelectedItem = "Lithium (034)"
    End Sub

    <Test>
    Public Sub ASongOnTheStationShowsWithItsAlbum()
        ' PostSong pumps messages until the done check holds or eight seconds pass. Waiting on the
        ' album title makes the later assertions run after the album lookup has finished.
        Helpers.PostSong(34, "Nirvana", "Smells Like Teen Spirit", Function() main.LinkLabelBuy.Text = "Nevermind")
        Assert.That(main.LabelSongArtist.Text, [Is].EqualTo("Nirvana"))
        Assert.That(main.LabelSongTitle.Text, [Is].EqualTo("Smells Like Teen Spirit"))
        Assert.That(main.LinkLabelBuy.Text, [Is].EqualTo("Nevermind"))
        Assert.That(main.LabelReleaseDate.Text, [Is].EqualTo("Released: September 24, 1991"))
        Assert.That(main.ListBoxTracks.Items(0), [Is].EqualTo("1) Smells Like Teen Spirit"))
        ' The track matching the posted title must be selected, here the first one.
        Assert.That(main.ListBoxTracks.SelectedIndex, [Is].EqualTo(0))
        Assert.That(main.PictureBoxAlbumArt.Image, [Is].Not.Null)
        Assert.That(main.LinkLabelBuyMP3.Text, [Is].EqualTo("Buy The MP3 $0.99!!"))
        ' Thirteen tracks are more than the list shows, so PanelBadBadBadFixMeASAP with the scroll
        ' arrows must appear.
        Assert.That(main.PanelBadBadBadFixMeASAP.Visible, [Is].True, "13 tracks bring the scroll arrows")

        ' Clicking the album art opens the album's product page. The buy link opens the track's
        ' product page.
        Helpers.Raise(main.PictureBoxAlbumArt, "OnClick")
        Assert.That(Helpers.Opened("http://www.amazon.com/dp/B0SINET001"), [Is].True)
        main.LinkLabelBuyMP3.Links(0).Visited = False
        Helpers.Raise(main.LinkLabelBuyMP3, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(main.LinkLabelBuyMP3.Links(0)))
        Assert.That(Helpers.Opened("http://www.amazon.com/dp/B0SINET101"), [Is].True)

        ' Each arrow click moves the list's top row by one, so down then up brings TopIndex back
        ' to 0.
        Helpers.Raise(main.PictureBoxScrollDown, "OnClick")
        Assert.That(main.ListBoxTracks.TopIndex, [Is].EqualTo(1))
        Helpers.Raise(main.PictureBoxScrollUp, "OnClick")
        Assert.That(main.ListBoxTracks.TopIndex, [Is].EqualTo(0))
    End Sub

    <Test>
    Public Sub ASongWithoutAnAlbumSaysSoAndOtherChannelsAreNotShown()
        ' Channel 37 is not the one playing, so this song must not reach the labels. With no done
        ' check, PostSong waits the full eight seconds.
        Helpers.PostSong(37, "Godsmack", "I Stand Alone", Nothing)
        Assert.That(main.LabelSongTitle.Text, [Is].Not.EqualTo("I Stand Alone"))
        ' The wait ends when the no-album label shows, and the buy link must then be hidden.
        Helpers.PostSong(34, "Soundgarden", "Black Hole Sun", Function() main.LabelNoArt.Visible)
        Assert.That(main.LabelSongTitle.Text, [Is].EqualTo("Black Hole Sun"))
        Assert.That(main.LabelNoArt.Text, [Is].EqualTo("Sorry, no album was found for this song."))
        Assert.That(main.LinkLabelBuy.Visible, [Is].False)
    End Sub

    <Test>
    Public Sub AnAlbumNotFoundIsLookedUpAgainUnderTheArtistAloneOrAShorterTitle()
        ' The band's album holds Refugee; Free Fallin' is on the artist's own album.
        Helpers.PostSong(34, "Tom Petty And The Heartbreakers", "Refugee", Function() main.LinkLabelBuy.Text = "Damn The Torpedoes")
        ' The album was found on the first lookup, so the no-album label never showed.
        Assert.That(main.LabelNoArt.Visible, [Is].False, "found at once, not looked up again")
        ' This title is not on the band's album. The album must still be found by looking up
        ' again, this time under the artist alone.
        Helpers.PostSong(34, "Tom Petty And The Heartbreakers", "Free Fallin'", Function() main.LinkLabelBuy.Text = "Full Moon Fever")
        Assert.That(main.LinkLabelBuy.Text, [Is].EqualTo("Full Moon Fever"))
        Assert.That(main.LabelNoArt.Visible, [Is].False)
        ' A title with an extra word must find its album through a shorter title.
        Helpers.PostSong(34, "Nirvana", "Smells Like Teen Spirit Live", Function() main.LinkLabelBuy.Text = "Nevermind")
        Assert.That(main.LinkLabelBuy.Text, [Is].EqualTo("Nevermind"))
    End Sub

    <Test>
    Public Sub AnArtistSirenRingsOnAnyChannelAndTunesIt()
        ' The test waits for main.title to become the posted song's title, so the siren items act
        ' on this song.
        Helpers.PostSong(34, "Def Leppard", "Rocket", Function() main.title = "Rocket")
        ' Each siren item asks first, and Yes adds the siren. An artist siren is stored as
        ' "|artist|", a station and title siren as "station||title".
        Helpers.AnswerDialog(DialogResult.Yes)
        main.AddArtistSirenMenuItem.PerformClick()
        Assert.That(SiNet.My.MySettings.Default.sinetSirens, Has.Member("|Def Leppard|"))
        Helpers.AnswerDialog(DialogResult.Yes)
        main.AddStationTitleSirenMenuItem.PerformClick()
        Assert.That(SiNet.My.MySettings.Default.sinetSirens, Has.Member("Lithium||Rocket"))

        ' This song is posted on channel 39, not the one playing. The artist siren must still
        ' ring, show a balloon naming the station and list the ring in the recent sirens box.
        Helpers.PostSong(39, "Def Leppard", "Pour Some Sugar On Me", Function() main.ToolStripComboBoxRecentSirens.Items.Count > 0)
        Assert.That(main.NotifyIconMain.BalloonTipText, [Is].EqualTo("Def Leppard - Pour Some Sugar On Me on Hair Nation"))
        Assert.That(main.ToolStripComboBoxRecentSirens.Enabled, [Is].True)
        ' Choosing the recent siren must tune its station.
        main.ToolStripComboBoxRecentSirens.SelectedIndex = 0
        Assert.That(main.ComboStreamBox.SelectedItem, [Is].EqualTo("Hair Nation (039)"))

        ' The list dialog closes with Cancel, yet the test expects the removal made inside it to
        ' stay.
        Helpers.AnswerDialog(DialogResult.Cancel, Sub(dialog)
                                                      Dim list As SiNet.ListDialog = CType(dialog, SiNet.ListDialog)
                                                      Assert.That(list.ListBoxItems.Items.Count, [Is].EqualTo(2))
                                                      list.ListBoxItems.SelectedItem = "|Def Leppard|"
                                                      list.ButtonRemove.PerformClick()
                                                  End Sub)
        main.SongAlertsToolStripMenuItem.PerformClick()
        Assert.That(SiNet.My.MySettings.Default.sinetSirens, Has.No.Member("|Def Leppard|").And.Member("Lithium||Rocket"))
    End Sub

    <Test>
    Public Sub TheArchiveListsTheSongsHeard()
        ' The archive item stays disabled until a song has been heard.
        Assert.That(main.ShowSongArchiveToolStripMenuItem.Enabled, [Is].False)
        Helpers.PostSong(34, "Pearl Jam", "Alive", Function() main.ShowSongArchiveToolStripMenuItem.Enabled)
        Dim listed As New List(Of String)
        ' The items are copied while the dialog is still open, before Cancel closes it.
        Helpers.AnswerDialog(DialogResult.Cancel, Sub(dialog) listed.AddRange(CType(dialog, SiNet.ListDialog).ListBoxItems.Items.Cast(Of String)()))
        main.ShowSongArchiveToolStripMenuItem.PerformClick()
        Assert.That(listed.Count, [Is].EqualTo(1))
        ' Each entry ends with two spaces, the station, two spaces and "artist - title". Whatever
        ' comes before that is not checked.
        Assert.That(listed(0), Does.EndWith("  Lithium  Pearl Jam - Alive"))
    End Sub

End Class
