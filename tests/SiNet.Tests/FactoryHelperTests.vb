''' <summary>
''' The public helpers that must stay right: the hash, digits, the lineup lookups.
''' </summary>
<TestFixture>
Public Class FactoryHelperTests

    <Test>
    Public Sub GenerateHashIsLowercaseHexMd5WithLeadingZeros()
        ' MD5("abc") holds the byte 0x01, which must come out as "01".
        Assert.That(SiNet.Factory.GenerateHash("abc"), [Is].EqualTo("900150983cd24fb0d6963f7d28e17f72"))
    End Sub

    <Test>
    Public Sub ReturnDigitsKeepsDigitsOrGivesNothing()
        Assert.That(SiNet.Factory.ReturnDigits("Ch 34!"), [Is].EqualTo("34"))
        Assert.That(SiNet.Factory.ReturnDigits("Lithium"), [Is].Null)
    End Sub

    <Test>
    Public Sub StationInfoComesFromTheLineupThroughTheKeyAliases()
        ' "heart&soul" reaches the lineup key "heartandsoul" only through its alias.
        Assert.That(SiNet.Factory.getStationInfo("heart&soul"), Does.StartWith("Heart & Soul|051|Adult R&B hits.|"))
        Assert.That(SiNet.Factory.getStationInfo("Hair Nation"), Does.StartWith("Hair Nation|039|"))
        Assert.That(SiNet.Factory.getStationInfo("thepulse"), [Is].Null)
        Assert.That(SiNet.Factory.xmlGetStationName(34), [Is].EqualTo("Lithium"))
        Assert.That(SiNet.Factory.xmlGetStationName(11), [Is].Empty)
    End Sub

End Class
