''' <summary>
''' The start: the splash steps, then the main window.
''' </summary>
<TestFixture>
Public Class StartTests

    <Test>
    Public Sub MainLoadsThroughTheSplashStepsAndShows()
        ' Closing and then clearing the default Main instance makes the next read of Forms.Main
        ' build a fresh form, so the load steps run again.
        SiNet.My.MyProject.Forms.Main.Close()
        SiNet.My.MyProject.Forms.Main = Nothing
        Dim splash As New SiNet.SplashScreen()
        splash.Show()
        ' The splash is registered before Main is created so the startup steps can find it.
        SiNet.My.MyProject.Application.SplashScreen = splash
        Dim main As SiNet.Main = SiNet.My.MyProject.Forms.Main
        main.Show()
        ' Pumps pending window messages so the load work finishes before the asserts.
        Application.DoEvents()
        ' Cleared before the splash closes, so nothing else reaches it through the application.
        SiNet.My.MyProject.Application.SplashScreen = Nothing
        splash.Close()

        Assert.That(splash.LabelLoadStatus.Text, [Is].EqualTo("Starting SiNet Siren..."))
        Assert.That(main.Visible, [Is].True)
        Assert.That(main.TrackBarVolume.Value, [Is].EqualTo(SiNet.My.MySettings.Default.sinetVolumeLevel))
        Assert.That(SiNet.Factory.IsConnectionAvailable(), [Is].True, "the connection check reaches the stand-in site")
        Assert.That(main.ToolStripStatusLabel1.Text, [Is].Not.EqualTo("No internet connection found!"))
    End Sub

End Class
