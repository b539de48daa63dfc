Public Class GlobalesTests
    ' The address bar's Go button and the home-page dialog decide by IsURL whether text is an address.
    <Fact>
    Public Sub IsURL_TellsAddressesFromSearchText()
        Assert.True(Hydra.Globales.IsURL("http://127.0.0.1:8080/page.html"))
        Assert.True(Hydra.Globales.IsURL("www.example.org"))
        Assert.True(Hydra.Globales.IsURL("ftp://files.example.org/a.zip"))
        Assert.False(Hydra.Globales.IsURL("weather tomorrow"))
        Assert.False(Hydra.Globales.IsURL(""))
    End Sub
End Class
