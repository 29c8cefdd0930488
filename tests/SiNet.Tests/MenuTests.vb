''' <summary>
''' The menus and windows: settings, about, log, browser, tray, exit, borderless window, view,
''' web links, updates and support.
''' </summary>
<TestFixture>
Public Class MenuTests

    ''' <summary>
    ''' This is the shared default settings object, and the tests change it in place. Values set
    ''' here carry over to later tests, so each test that changes the country or the border puts it
    ''' back.
    ''' </summary>
    Private ReadOnly settings As SiNet.My.MySettings = SiNet.My.MySettings.Default

    <Test>
    Public Sub SettingsOkSavesAndCancelKeeps()
        ' Helpers.Main shows the form if it is hidden and pumps messages, so the menu items below
        ' act on a live window.
        Dim main As SiNet.Main = Helpers.Main
        settings.sinetCountry = "us"
        ' The fill runs on the settings dialog, then OKButton closes it. Choosing "ca" must switch
        ' theCountryURL to the Canadian site. The no-border box must drop the window frame and
        ' show PictureBoxClose in its place.
        Helpers.AnswerDialog(DialogResult.OK, Sub(dialog)
                                                  Dim d As SiNet.SettingsDialog = CType(dialog, SiNet.SettingsDialog)
                                                  d.TextBoxUser.Text = "listener"
                                                  d.TextBoxPass.Text = "secret"
                                                  d.ComboBoxCountry.SelectedItem = "ca"
                                                  d.CheckBoxNoBorder.Checked = True
                                                  d.OKButton.PerformClick()
                                              End Sub)
        main.SettingsToolStripMenuItem.PerformClick()
        Assert.That(settings.sinetUser, [Is].EqualTo("listener"))
        Assert.That(settings.sinetPass, [Is].EqualTo("secret"))
        Assert.That(main.theCountryURL, [Is].EqualTo("http://www.siriuscanada.ca/mp/"))
        Assert.That(main.FormBorderStyle, [Is].EqualTo(FormBorderStyle.None))
        Assert.That(main.PictureBoxClose.Visible, [Is].True)

        ' Cancel comes after editing the user name. The saved user must stay "listener", which
        ' shows that only OK writes the dialog's fields back.
        Helpers.AnswerDialog(DialogResult.Cancel, Sub(dialog) CType(dialog, SiNet.SettingsDialog).TextBoxUser.Text = "other")
        main.SettingsContextMenuItem.PerformClick()
        Assert.That(settings.sinetUser, [Is].EqualTo("listener"))

        ' This restores the US country and a framed window. doWinBorder reapplies sinetWinBorder,
        ' which must hide the close picture again, so later tests start with a framed window.
        settings.sinetCountry = "us"
        settings.sinetWinBorder = FormBorderStyle.FixedSingle
        SiNet.Factory.doWinBorder()
        Assert.That(main.PictureBoxClose.Visible, [Is].False)
    End Sub

    <Test>
    Public Sub AboutShowsTheProgramsTitleAndVersion()
        Dim shown As String = Nothing
        ' The version label and the window title are read before the dialog closes. They are
        ' joined with "|" so that one comparison checks both against the assembly info.
        Helpers.AnswerDialog(DialogResult.OK, Sub(dialog) shown = CType(dialog, SiNet.AboutBox).LabelVersion.Text & "|" & dialog.Text)
        Helpers.Main.AboutContextMenuItem.PerformClick()
        Dim info As Microsoft.VisualBasic.ApplicationServices.AssemblyInfo = SiNet.My.MyProject.Application.Info
        Assert.That(shown, [Is].EqualTo("Version " & info.Version.ToString & "|About " & info.Title))
    End Sub

    <Test>
    Public Sub ShowLogAndShowBrowserToggleTheirWindows()
        Dim main As SiNet.Main = Helpers.Main
        ' A log line written before the log window opens must appear in its text box with the
        ' "INFO: " prefix.
        SiNet.Factory.writeLog(4, "hello log", True)
        ' The log and browser menu items each toggle their window, so a second click hides the
        ' window again.
        main.ShowLogToolStripMenuItem.PerformClick()
        Assert.That(SiNet.My.MyProject.Forms.AppLogForm.Visible, [Is].True)
        Assert.That(SiNet.My.MyProject.Forms.AppLogForm.TextBoxWebInfo.Text, Does.Contain("INFO: hello log"))
        main.ShowLogToolStripMenuItem.PerformClick()
        Assert.That(SiNet.My.MyProject.Forms.AppLogForm.Visible, [Is].False)
        main.ShowBrowserToolStripMenuItem.PerformClick()
        Assert.That(SiNet.My.MyProject.Forms.Browser.Visible, [Is].True)
        main.ShowBrowserToolStripMenuItem.PerformClick()
        Assert.That(SiNet.My.MyProject.Forms.Browser.Visible, [Is].False)
    End Sub

    <Test>
    Public Sub ShowWindowBringsTheWindowBack()
        Dim main As SiNet.Main = Helpers.Main
        ' The window is hidden, not minimized. The tray item must both show it and leave it in the
        ' normal state.
        main.Hide()
        main.ShowWindowContextMenuItem.PerformClick()
        Assert.That(main.WindowState, [Is].EqualTo(FormWindowState.Normal))
        Assert.That(main.Visible, [Is].True)
    End Sub

    <Test>
    Public Sub ExitAsksFirstAndClosesOnYes()
        Dim main As SiNet.Main = Helpers.Main
        ' Answering No to the exit question must leave the main window open. The second exit goes
        ' through the tray menu item and answers Yes.
        Helpers.AnswerDialog(DialogResult.No)
        main.ExitToolStripMenuItem.PerformClick()
        ' The condition holds when the window is either disposed or hidden, so the assertion
        ' expects neither.
        Assert.That(main.IsDisposed OrElse Not main.Visible, [Is].False)
        Helpers.AnswerDialog(DialogResult.Yes)
        main.ExitContextMenuItem.PerformClick()
        Assert.That(main.Visible, [Is].False)
        Assert.That(main.AmazonItemToolStripTextBox.IsDisposed, [Is].True, "left to Mono's finalizer, it fails at exit")
    End Sub

    <Test>
    Public Sub SettingsChangedAfterTheLastSaveAreSavedAtExit()
        Dim main As SiNet.Main = Helpers.Main
        ' Saving 75 first makes 33 a change made after the last save, so only the shutdown path
        ' can persist it.
        settings.sinetVolumeLevel = 75
        settings.Save()
        main.TrackBarVolume.Value = 33
        ' The scroll handler must store the track bar value in sinetVolumeLevel without saving it.
        Helpers.Raise(main.TrackBarVolume, "OnScroll")
        ' What My.Application does once the main window has closed.
        GetType(Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase).GetMethod("OnShutdown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(SiNet.My.MyProject.Application, Nothing)
        ' Reload drops the in-memory values and reads the stored ones, so reading 33 here proves
        ' the shutdown wrote it out.
        settings.Reload()
        Assert.That(settings.sinetVolumeLevel, [Is].EqualTo(33))
    End Sub

    <Test>
    Public Sub ViewItemsToggleTheirPanelsAndResize()
        Dim main As SiNet.Main = Helpers.Main
        ' Enabling the station list and disabling login puts the window in the signed-in state.
        ' Both are put back at the end of the test.
        main.ComboStreamBox.Enabled = True
        main.LoginToolStripMenuItem.Enabled = False
        settings.sinetShowStationInfo = True
        ' doSetHeights sizes the window from the panels shown, and measuring after it gives the
        ' baseline. Hiding station info must shrink the window by exactly the panel's height, so a
        ' 300 pixel window with a 60 pixel panel drops to 240, and showing it again restores 300.
        SiNet.Factory.doSetHeights(False)
        Dim before As Integer = main.Height
        main.StationInfoToolStripMenuItem.PerformClick()
        Assert.That(settings.sinetShowStationInfo, [Is].False)
        Assert.That(main.StationInfoToolStripMenuItem.Checked, [Is].False)
        Assert.That(main.PanelStationInfo.Visible, [Is].False)
        Assert.That(main.Height, [Is].EqualTo(before - main.PanelStationInfo.Height))
        main.StationInfoToolStripMenuItem.PerformClick()
        Assert.That(main.StationInfoToolStripMenuItem.Checked, [Is].True)
        Assert.That(main.Height, [Is].EqualTo(before))
        main.ComboStreamBox.Enabled = False
        main.LoginToolStripMenuItem.Enabled = True
    End Sub

    <Test>
    Public Sub WebLinksOpenTheirPages()
        Dim main As SiNet.Main = Helpers.Main
        ' Opened polls the file of addresses handed to the page opener for up to five seconds,
        ' since the opening happens outside the test process.
        main.WebsiteToolStripMenuItem.PerformClick()
        Assert.That(Helpers.Opened("http://website.example/"), [Is].True)
        ' A click on the logo opens the current country's player page, whatever the earlier tests
        ' left in theCountryURL.
        Helpers.Raise(main.PictureBox1, "OnClick")
        Assert.That(Helpers.Opened(main.theCountryURL), [Is].True)
        main.AmazonItemToolStripTextBox.Text = "B000002UAL"
        ' Pressing Enter in the item box must open a product page built from the typed id.
        Helpers.Raise(main.AmazonItemToolStripTextBox, "OnKeyUp", New KeyEventArgs(Keys.Enter))
        Assert.That(Helpers.Opened("http://www.amazon.com/dp/B000002UAL"), [Is].True)
    End Sub

    <Test>
    Public Sub AboutLinksOpenTheirPages()
        Dim about As SiNet.AboutBox = SiNet.My.MyProject.Forms.AboutBox
        ' Each about link is raised through OnLinkClicked with its first link, as a user click
        ' would raise it. One opens a mail address and the other a web page.
        Helpers.Raise(about.LinkLabelMinotroRenvirio, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(about.LinkLabelMinotroRenvirio.Links(0)))
        Assert.That(Helpers.Opened("mailto:contributor@mail.example"), [Is].True)
        Helpers.Raise(about.LinkLabelBoomy, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(about.LinkLabelBoomy.Links(0)))
        Assert.That(Helpers.Opened("http://iconartist.example"), [Is].True)
    End Sub

    <Test>
    Public Sub UpdateLinkShowsForANewerVersionAndOpensTheDownloadPage()
        Dim main As SiNet.Main = Helpers.Main
        main.ToolStripStatusLabelUpdate.Visible = False
        ' A single tick of the update timer runs the check at once, without waiting for the
        ' interval. Hiding the label first means only a newer version found by the check can make
        ' it visible.
        Helpers.Raise(main.UpdateCheckTimer, "OnTick")
        Assert.That(main.ToolStripStatusLabelUpdate.Visible, [Is].True, "the stand-in site serves 1.1.0.0")
        Helpers.Raise(main.ToolStripStatusLabelUpdate, "OnClick")
        Assert.That(Helpers.Opened("http://website.example/download/"), [Is].True)
    End Sub

End Class
