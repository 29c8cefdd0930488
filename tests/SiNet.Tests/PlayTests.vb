''' <summary>
''' Playing a station: the station list, the stream page, the player, station info, the player
''' controls, the station guide and presets.
''' </summary>
<TestFixture>
Public Class PlayTests

    ''' <summary>
    ''' This is the main window of the current test, created new and signed in by the setup before
    ''' each test.
    ''' </summary>
    Private main As SiNet.Main

    ''' <summary>
    ''' NewMain closes the previous window and resets the country and sort order, so each test
    ''' starts from the same signed-in station list.
    ''' </summary>
    <SetUp>
    Public Sub SignedIn()
        Helpers.NewMain()
        main = Helpers.Main
        Helpers.SignIn()
    End Sub

    <Test>
    Public Sub PickingAStationPlaysItAndTheIconTunesTheOneBefore()
        ' Setting SelectedItem raises the selection change, which must do the whole tune. It hides
        ' the overlay, fills the info text, loads the logo and points the player at the station's
        ' .asx page; for example, "Lithium (034)" gives lithium.asx.
        main.ComboStreamBox.SelectedItem = "Lithium (034)"
        Assert.That(main.LabelComboOverLay.Visible, [Is].False)
        Assert.That(main.TextBoxStationInfo.Text, [Is].EqualTo("Grunge and alternative rock of the nineties."))
        Assert.That(main.StreamImage.Image, [Is].Not.Null)
        Assert.That(main.AxWindowsMediaPlayer1.URL, [Is].EqualTo("http://www.sirius.com/mp/stream/lithium.asx"))
        Assert.That(main.ButtonStop.Text, [Is].EqualTo("Stop"))
        Assert.That(Helpers.SiteGot("lithium.wav -> 200 OK (NSPlayer)"), [Is].True, "mplayer fetches the stream")
        ' After the first station there is nothing to go back to, so the previous-station icon
        ' stays hidden.
        Assert.That(main.PictureBoxPrvStation.Visible, [Is].False)
        ' mplayer drops a stream asked for while it still opens the one before.
        Helpers.Pump(2000)

        ' After a second station, the icon holds the first one. Clicking it must select "Lithium
        ' (034)" again and retune the player.
        main.ComboStreamBox.SelectedItem = "The Coffee House (014)"
        Assert.That(Helpers.SiteGot("thecoffeehouse.wav -> 200 OK (NSPlayer)"), [Is].True, "the next station reaches mplayer too")
        Assert.That(main.PictureBoxPrvStation.Visible, [Is].True)
        Helpers.Raise(main.PictureBoxPrvStation, "OnClick")
        Assert.That(main.ComboStreamBox.SelectedItem, [Is].EqualTo("Lithium (034)"))
        Assert.That(main.AxWindowsMediaPlayer1.URL, [Does].EndWith("lithium.asx"))
    End Sub

    <Test>
    Public Sub AStationChangeCancelsTheLogoStillLoading()
        ' A server that never answers keeps the logo's load pending.
        Dim silent As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        silent.Start()
        ' Port 0 lets the system pick a free port. The listener accepts nothing, so the logo's
        ' request stays pending during the station change.
        main.StreamImage.ImageLocation = "http://127.0.0.1:" & CType(silent.LocalEndpoint, Net.IPEndPoint).Port & "/logo.gif"
        Dim shown As String = Nothing
        ' The returned timer is kept so it can be stopped right after the selection. If no error
        ' box appeared, shown stays Nothing.
        Dim answer As Timer = Helpers.AnswerDialog(DialogResult.OK, Sub(dialog) shown = dialog.Text)
        main.ComboStreamBox.SelectedItem = "Octane (037)"
        answer.Stop()
        ' The listener is stopped only after the station change, so the logo's request stays open
        ' the whole time the change runs.
        silent.Stop()
        Assert.That(shown, [Is].Null, "no error box")
        Assert.That(main.AxWindowsMediaPlayer1.URL, [Does].EndWith("octane.asx"))
    End Sub

    <Test>
    Public Sub StopPlayMuteAndVolumeReachThePlayer()
        main.ComboStreamBox.SelectedItem = "Octane (037)"
        ' Stop turns the button to "Play". The tray's stop item then acts as play and turns both
        ' texts back to "Stop".
        main.ButtonStop.PerformClick()
        Assert.That(main.AxWindowsMediaPlayer1.playState, [Is].EqualTo(WMPLib.WMPPlayState.wmppsStopped))
        Assert.That(main.ButtonStop.Text, [Is].EqualTo("Play"))
        main.StopControlsContextMenuItem.PerformClick()
        Assert.That(main.ButtonStop.Text, [Is].EqualTo("Stop"))
        Assert.That(main.StopControlsContextMenuItem.Text, [Is].EqualTo("Stop"))

        ' Mute from the tray menu and the mute button share one state. After muting, the button
        ' offers "Unmute", and clicking it returns it to "Mute".
        main.MuteControlsContextMenuItem.PerformClick()
        Assert.That(main.AxWindowsMediaPlayer1.settings.mute, [Is].True)
        Assert.That(main.ButtonMute.Text, [Is].EqualTo("Unmute"))
        main.ButtonMute.PerformClick()
        Assert.That(main.ButtonMute.Text, [Is].EqualTo("Mute"))
        ' The mplayer process must still be running after these commands.
        Assert.That(main.mplayer.HasExited, [Is].False, "mplayer takes the commands")

        ' Setting Value does not raise Scroll, so the test raises OnScroll itself. The handler
        ' must pass 40 to the player and store it in the settings.
        main.TrackBarVolume.Value = 40
        Helpers.Raise(main.TrackBarVolume, "OnScroll")
        Assert.That(main.AxWindowsMediaPlayer1.settings.volume, [Is].EqualTo(40))
        Assert.That(SiNet.My.MySettings.Default.sinetVolumeLevel, [Is].EqualTo(40))
    End Sub

    <Test>
    Public Sub TheGuideListsTheLineupAndTunesAStation()
        ' The guide grid must hold one row for each station of the lineup file, seven here.
        main.StationGuideToolStripMenuItem.PerformClick()
        Dim guide As SiNet.Guide = SiNet.My.MyProject.Forms.Guide
        Dim grid As DataGridView = guide.DataGridView1
        Assert.That(grid.Rows.Count, [Is].EqualTo(7))
        ' If no row names Hair Nation, row stays -1, and the cell lookup below throws and fails
        ' the test.
        Dim row As Integer = -1
        For i As Integer = 0 To grid.Rows.Count - 1
            If grid.Rows(i).Cells("station_name").Value.ToString = "Hair Nation" Then row = i
        Next
        ' The site address is read before the click so it can be compared with the address the
        ' link cell opens.
        Dim site As String = grid.Rows(row).Cells("url").Value.ToString
        ' Hair Nation is the first item of the station list sorted by name.
        Helpers.Raise(grid, "OnCellContentClick", New DataGridViewCellEventArgs(grid.Columns("listen").Index, row))
        Assert.That(main.ComboStreamBox.SelectedItem, [Is].EqualTo("Hair Nation (039)"))
        ' A click in the url_link column must open the row's official site.
        Helpers.Raise(grid, "OnCellContentClick", New DataGridViewCellEventArgs(grid.Columns("url_link").Index, row))
        Assert.That(Helpers.Opened(site), [Is].True, "Official Site")
        ' The guide is closed here so it is not left open for later tests.
        guide.Close()
    End Sub

    <Test>
    Public Sub APresetListsInBothMenusAndTunesItsStation()
        ' Clearing the presets makes the two added below the only ones, so the menu counts are
        ' exact.
        SiNet.My.MySettings.Default.sinetPresets = Nothing
        main.ComboStreamBox.SelectedItem = "Octane (037)"
        ' The dialog's text boxes are found recursively, since they can sit inside containers.
        ' Each must hold the current station, and each gets a second preset that the lineup file
        ' does not hold.
        Helpers.AnswerDialog(DialogResult.OK, Sub(dialog)
                                                  For Each box As TextBox In TextBoxes(dialog)
                                                      Assert.That(box.Text, Does.Contain("Octane"))
                                                      box.Text &= ", The Pulse"
                                                  Next
                                              End Sub)
        main.AddEditToolStripMenuItem.PerformClick()
        Assert.That(SiNet.My.MySettings.Default.sinetPresets, Has.Member("Octane").And.Member("The Pulse"))
        ' The menu bar's presets menu holds exactly the two entries. In the tray's menu "The
        ' Pulse" sits at index 2, so two items come before the presets there.
        Assert.That(main.PresetsToolStripMenuItem.DropDownItems.Count, [Is].EqualTo(2))
        Assert.That(main.PresetsMenuItem.DropDownItems(2).Text, [Is].EqualTo("The Pulse"))
        main.PresetsMenuItem.DropDownItems(2).PerformClick()
        ' A station without a number keeps its bare name in the list, so the preset selects "The
        ' Pulse" itself.
        Assert.That(main.ComboStreamBox.SelectedItem, [Is].EqualTo("The Pulse"))
    End Sub

    ''' <summary>
    ''' This is a depth-first walk of the control tree. Each child is checked before its own
    ''' children, so boxes nested in panels are found in layout order.
    ''' </summary>
    Private Shared Function TextBoxes(ByVal parent As Control) As List(Of TextBox)
        Dim found As New List(Of TextBox)
        For Each child As Control In parent.Controls
            If TypeOf child Is TextBox Then found.Add(CType(child, TextBox))
            found.AddRange(TextBoxes(child))
        Next
        Return found
    End Function

End Class
