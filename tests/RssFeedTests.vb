Public Class RssFeedTests

    ' A temporary file holding the text, as a local path the feed address box accepts.
    Private Shared Function FileOf(ByVal text As String) As String
        Dim path As String = System.IO.Path.GetTempFileName()
        System.IO.File.WriteAllText(path, text)
        Return path
    End Function

    <Fact>
    Public Sub AcceptsAnRss20Feed()
        Dim feed As String = FileOf("<?xml version=""1.0""?><rss version=""2.0""><channel><title>News</title><item><title>One</title></item></channel></rss>")
        Assert.NotNull(RssFeed.FromUri(feed))
    End Sub

    <Fact>
    Public Sub ThrowsForWhatIsNotAFeed()
        Assert.ThrowsAny(Of Exception)(Function() RssFeed.FromUri(FileOf("<feed><channel/></feed>")))
        Assert.ThrowsAny(Of Exception)(Function() RssFeed.FromUri(FileOf("<rss version=""2.0""><title>News</title></rss>")))
        Assert.ThrowsAny(Of Exception)(Function() RssFeed.FromUri(FileOf("News of the day")))
        ' Nothing answers on port 1 of this machine.
        Assert.ThrowsAny(Of Exception)(Function() RssFeed.FromUri("http://localhost:1/feed.xml"))
    End Sub

End Class
