Public Class RssFeed

    ' Reads the document at the address (a web address or a local file path) and returns the
    ' feed when its root element is rss holding a channel element. Throws otherwise.
    Public Shared Function FromUri(ByVal uri As String) As RssFeed
        Dim document As New System.Xml.XmlDocument
        document.Load(uri)
        If document.DocumentElement.Name <> "rss" OrElse document.DocumentElement("channel") Is Nothing Then
            Throw New System.Xml.XmlException("Not an RSS feed: " & uri)
        End If
        Return New RssFeed
    End Function

End Class
