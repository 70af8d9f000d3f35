Imports SiteJuicerNET.BackEnd

Public Class HttpWebCrawlerUriTests

    <Fact>
    Public Sub LinksOnAPageWithAPortKeepThePort()
        Dim page As New HttpWebCrawlerUri("http://127.0.0.1:8000/dir/index.html", UriKind.Absolute)
        ' A relative link resolves against the page's folder and a rooted link against the site
        ' root, and both keep port 8000.
        Assert.Equal("http://127.0.0.1:8000/dir/a.png", HttpWebCrawlerUri.CreateAbsoluteUri("a.png", page).AbsoluteUri)
        Assert.Equal("http://127.0.0.1:8000/c.jpg", HttpWebCrawlerUri.CreateAbsoluteUri("/c.jpg", page).AbsoluteUri)
    End Sub
End Class
