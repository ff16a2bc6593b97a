Public Class SmokeTests
    <Fact>
    Public Sub ConfigLoads()
        Assert.Equal("English", Config.Language)
    End Sub
End Class
