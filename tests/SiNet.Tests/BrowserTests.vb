''' <summary>
''' The hidden browser, through the browser engine stand-in: Factory's pages load and complete.
''' </summary>
<TestFixture>
Public Class BrowserTests

    <Test>
    Public Sub GetUrlLoadsAPageAndSpotsAnErrorPage()
        ' The test reads the form's WebBrowser directly after getURL, so it expects getURL to have
        ' finished loading the page before it returns "0".
        Dim browser As WebBrowser = SiNet.My.MyProject.Forms.Browser.WebBrowserForm
        Assert.That(SiNet.Factory.getURL("http://www.sirius.com/mp/test/page"), [Is].EqualTo("0"))
        Assert.That(browser.DocumentText, Does.Contain("A page of the web player."))
        Assert.That(browser.Document.GetElementsByTagName("P")(0).InnerText, [Is].EqualTo("A page of the web player."))

        Dim message As String = Nothing
        ' The timer is armed before the call because the error box is modal. Its ticks run inside
        ' the box's own message loop, record the title and close the box with OK, and only then
        ' does getURL return "1".
        Helpers.AnswerDialog(DialogResult.OK, Sub(dialog) message = dialog.Text)
        Assert.That(SiNet.Factory.getURL("http://www.sirius.com/mp/test/error"), [Is].EqualTo("1"))
        Assert.That(message, [Is].EqualTo("- SiNet Error -"))
    End Sub

End Class
