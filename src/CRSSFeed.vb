''' <summary>
''' Downloads one news source's feed, walks to its entry elements along a slash path, and stores
''' each new, recent entry as a news item. The constructor drives the run: it copies the source's
''' element names and URL, then GetFeed calls ProcessNode for each entry, and ProcessNode calls
''' InsertNews. Any exception sets feedFailed, and only a run without one saves today as the
''' source's last update.
''' </summary>
Public Class CRSSFeed
    Private rssSelect As String
    Private rssTitle As String
    Private rssLink As String
    Private rssDescription As String
    Private webNewsSourceID As Integer
    Private rssChangeDate As String
    ''' <summary>
    ''' The cut-off from before this run: an entry must be dated later than this to be inserted,
    ''' unless it is Date.MinValue.
    ''' </summary>
    Private lastUpdate As Date
    Private rssURL As String
    Private feedFailed As Boolean

    Public Sub New(ByVal sourceID As Integer)
        Dim rssItem As New RSSItem(0, sourceID)

        Me.rssSelect = rssItem.Select
        Me.rssTitle = rssItem.Title
        Me.rssLink = rssItem.Link
        Me.rssDescription = rssItem.Description
        Me.rssURL = rssItem.URL
        Me.webNewsSourceID = sourceID
        Me.rssChangeDate = rssItem.ChangeDate
        Me.lastUpdate = rssItem.LastUpdate
        rssItem.LastUpdate = GlobalCache.Today()

        Call GetFeed()

        If Not feedFailed Then rssItem.update()
    End Sub

    Public Sub GetFeed()
        Try
            Dim rssdoc As System.Xml.XPath.XPathDocument
            Dim rssnav As System.Xml.XPath.XPathNavigator
            Dim rssIterator As System.Xml.XPath.XPathNodeIterator

            rssdoc = New System.Xml.XPath.XPathDocument(rssURL)
            rssnav = rssdoc.CreateNavigator
            rssIterator = GetIteratorRSSSelect(rssnav, rssSelect)

            ' The iterator arrives already positioned on the first matching entry, so Current is
            ' processed before MoveNext; position 0 means the path did not match.
            If rssIterator.CurrentPosition > 0 Then
                Do
                    ProcessNode(rssIterator.Current)
                Loop While rssIterator.MoveNext
            End If
        Catch Ex As Exception
            feedFailed = True
            Console.WriteLine(Ex.Message.ToString)
        End Try

    End Sub

    Public Function GetIteratorRSSSelect(ByVal navigator As System.Xml.XPath.XPathNavigator, ByVal selector As String) As System.Xml.XPath.XPathNodeIterator
        Dim Iterator As System.Xml.XPath.XPathNodeIterator = Nothing
        Dim arrSld As String() = Split(selector, "/")
        For Each section As String In arrSld
            ' Empty sections from leading or doubled slashes are skipped. Each other section
            ' descends to its first child of that name in the Atom namespace, so /feed/entry ends
            ' positioned on the first entry, with later sibling entries still to come.
            If section = "" Then Continue For
            Iterator = navigator.SelectChildren(section, "http://www.w3.org/2005/Atom")
            If Iterator IsNot Nothing Then
                If Iterator.Count > 0 Then
                    Iterator.MoveNext()
                    navigator = Iterator.Current
                Else
                    navigator = Nothing
                    Exit For
                End If
            End If
        Next
        Return Iterator
    End Function

    Public Sub ProcessNode(ByVal lstNav As System.Xml.XPath.XPathNavigator)

        Dim sTitle As String = ""
        Dim sLink As String = ""
        Dim sDescription As String = ""
        Dim dDate As Date = Nothing
        Dim lstNodes As System.Xml.XPath.XPathNodeIterator = lstNav.SelectDescendants(System.Xml.XPath.XPathNodeType.Element, False)
        Do While lstNodes.MoveNext = True
            Dim nodeName As String = lstNodes.Current.Name
            If nodeName.ToUpper = rssTitle.ToUpper Then sTitle = lstNodes.Current.Value
            If nodeName.ToUpper = rssLink.ToUpper Then
                sLink = lstNodes.Current.Value
                ' Atom links keep the URL in an href attribute rather than in text.
                If sLink = "" And lstNodes.Current.HasAttributes = True Then sLink = lstNodes.Current.GetAttribute("href", "")
            End If
            If nodeName.ToUpper = rssDescription.ToUpper Then sDescription = lstNodes.Current.Value

            ' CDate throws on text it cannot parse, and the exception reaches GetFeed's catch,
            ' which ends the remaining entries and marks the run failed.
            If nodeName.ToUpper = rssChangeDate.ToUpper Then dDate = CDate(lstNodes.Current.Value)
        Loop
        ' Entries whose link or title is 10 characters or shorter are dropped.
        If sLink.Length > 10 And sTitle.Length > 10 Then Call InsertNews(webNewsSourceID, sLink, sTitle, sDescription, dDate)

    End Sub

    Public Sub InsertNews(ByVal webNewsSourceID As Integer, ByVal link As String, ByVal title As String, ByVal description As String, ByVal changeDate As Date)
        CWebNewsItem._session.Begin()
        Try

            If CWebNewsItem.ExistLink(link) = False Then
                ' An entry without a date keeps Date.MinValue, so it passes only while the source
                ' has never been updated.
                If lastUpdate.Equals(Date.MinValue) Or (lastUpdate.Equals(Date.MinValue) = False And (changeDate > lastUpdate) = True) Then
                    Dim item As New CWebNewsItem()
                    With item
                        .WebNewsSourceID = webNewsSourceID
                        .Link = link
                        .Title = title
                        .ArticleDescription = description
                        .Updated = changeDate
                        Call .insert()
                    End With

                End If
            End If
        Catch ex As Exception
            feedFailed = True
            Console.WriteLine(ex.Message.ToString)
        Finally
            CWebNewsItem._session.Finish()
        End Try
    End Sub

End Class
