''' <summary>
''' Sign in: the login page, the captcha dialog, login and the station list.
''' </summary>
<TestFixture>
Public Class SignInTests

    ''' <summary>
    ''' Each test starts with a new, signed-out main window.
    ''' </summary>
    <SetUp>
    Public Sub SignedOut()
        Helpers.NewMain()
    End Sub

    <Test>
    Public Sub SignInListsTheStations()
        Dim main As SiNet.Main = Helpers.Main
        ' SignIn answers the captcha with a code of the allowed length and clicks the login item.
        ' It does nothing when login is already disabled.
        Helpers.SignIn()
        ' The captcha image address comes from the player site, so the dialog must have taken the
        ' captcha from the login page.
        Assert.That(SiNet.My.MyProject.Forms.CaptchaDialog.CaptchaBox.ImageLocation, Does.StartWith("http://www.sirius.com/mp/captcha/image/"))
        Assert.That(main.LoginToolStripMenuItem.Enabled, [Is].False)
        Assert.That(main.ComboStreamBox.Enabled, [Is].True)
        ' The overlay stays up until a station is picked.
        Assert.That(main.LabelComboOverLay.Visible, [Is].True)
        Assert.That(main.ComboStreamBox.Items, Has.Member("Lithium (034)"), "a station named through getKey's alias")
        Assert.That(main.ComboStreamBox.Items, Has.Member("The Pulse"), "a station the lineup file does not hold")
        ' Sorting by name is the default set by NewMain, so "Hair Nation (039)" comes first.
        Assert.That(main.ComboStreamBox.Items(0), [Is].EqualTo("Hair Nation (039)"))

        ' A login that brings the login page and its captcha back has failed.
        Dim shown As String = Nothing
        ' Left unanswered, the error box would block doLogin. The timer closes it and records its
        ' title, and it is stopped afterwards so it cannot answer a later dialog.
        Dim answer As Timer = Helpers.AnswerDialog(DialogResult.OK, Sub(dialog) shown = dialog.Text)
        Assert.That(SiNet.Factory.doLogin(), [Is].EqualTo("1"))
        answer.Stop()
        Assert.That(shown, [Is].EqualTo("- SiNet Error -"))
        main.ShowBrowserToolStripMenuItem.PerformClick()
    End Sub

    <Test>
    Public Sub CancelAtTheCaptchaStopsQuietly()
        Dim main As SiNet.Main = Helpers.Main
        ' Cancelling at the captcha must leave the window signed out: login still enabled, no
        ' stations and the status "Idle".
        Helpers.AnswerDialog(DialogResult.Cancel)
        main.LoginToolStripMenuItem.PerformClick()
        Assert.That(main.LoginToolStripMenuItem.Enabled, [Is].True)
        Assert.That(main.ComboStreamBox.Items.Count, [Is].EqualTo(0))
        Assert.That(main.ToolStripStatusLabel1.Text, [Is].EqualTo("Idle"))
    End Sub

    <Test>
    Public Sub StationsSortByNumberWhenNotByName()
        Dim main As SiNet.Main = Helpers.Main
        Helpers.SignIn()
        ' With sorting by name off, fetching the streams again must list entries as "number -
        ' name", lowest number first. Stations without a number, such as "Hits-1", keep their
        ' plain name.
        SiNet.My.MySettings.Default.sinetSortByName = False
        Assert.That(SiNet.Factory.getURL(main.thePlayerURL, "getstreams"), [Is].EqualTo("0"))
        Assert.That(main.ComboStreamBox.Items(0), [Is].EqualTo("014 - The Coffee House"))
        Assert.That(main.ComboStreamBox.Items, Has.Member("100 - Howard 100"))
        ' Nine entries after a second fetch shows the list is cleared before it is filled.
        Assert.That(main.ComboStreamBox.Items.Count, [Is].EqualTo(9), "fetching again does not add the stations twice")
        main.ComboStreamBox.SelectedItem = "Hits-1"
        ' The test expects "Hits-1" to map to hits1.asx, with the hyphen dropped from the file
        ' name.
        Assert.That(main.AxWindowsMediaPlayer1.URL, [Does].EndWith("hits1.asx"), "a name with a hyphen and no number")
    End Sub

    <Test>
    Public Sub CaptchaCodeLengthFollowsTheCountry()
        Dim settings As SiNet.My.MySettings = SiNet.My.MySettings.Default
        ' The dialog reads sinetCountry when it is made: four characters for "us", six for "ca".
        ' Verify is enabled only at exactly that length, and MaxLength matches it.
        For Each country As String In New String() {"us", "ca"}
            settings.sinetCountry = country
            Using dialog As New SiNet.CaptchaDialog()
                dialog.Show()
                dialog.TextBoxCaptchaCode.Text = "ABC"
                Assert.That(dialog.ButtonVerify.Enabled, [Is].False, country)
                dialog.TextBoxCaptchaCode.Text = "ABCD"
                Assert.That(dialog.ButtonVerify.Enabled, [Is].EqualTo(country = "us"), country)
                dialog.TextBoxCaptchaCode.Text = "ABCDEF"
                Assert.That(dialog.ButtonVerify.Enabled, [Is].EqualTo(country = "ca"), country)
                Assert.That(dialog.TextBoxCaptchaCode.MaxLength, [Is].EqualTo(If(country = "us", 4, 6)))
            End Using
        Next
        ' The country is put back to "us" so later tests see the default.
        settings.sinetCountry = "us"
    End Sub

End Class
