''' <summary>
''' The public helpers that must stay right (job 16).
''' </summary>
<TestFixture>
Public Class FactoryHelperTests

    <Test>
    Public Sub GenerateHashIsLowercaseHexMd5WithLeadingZeros()
        ' MD5("abc") holds the byte 0x01, which must come out as "01".
        Assert.That(SiNet.Factory.GenerateHash("abc"), [Is].EqualTo("900150983cd24fb0d6963f7d28e17f72"))
    End Sub

    <Test>
    Public Sub ReturnNonAlphaKeepsDigitsOrGivesNothing()
        Assert.That(SiNet.Factory.ReturnNonAlpha("Ch 34!"), [Is].EqualTo("34"))
        Assert.That(SiNet.Factory.ReturnNonAlpha("Lithium"), [Is].Null)
    End Sub

End Class
