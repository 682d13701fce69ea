Imports System.IO
Imports System.Reflection

''' <summary>
''' The main window's module handling: a module window closed by the user is opened anew by the next
''' menu click, run on a fresh data folder through the main window's own handler.
''' </summary>
<TestFixture, NonParallelizable>
Public Class ShellJobTests

    Private Const Instance As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
    Private _folder As String
    Private _currentDir As String

    <OneTimeSetUp>
    Public Sub CreateDatabases()
        _currentDir = Environment.CurrentDirectory
        _folder = Path.Combine(Path.GetTempPath(), "salonpilot_shell_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(_folder)
        Environment.SetEnvironmentVariable("SALONPILOT_DATA", _folder)
        CDatabaseManager.this = Nothing
        CDatabaseManager.Create().InitConfig()
        CDatabaseManager.Create().Init("", "")
        ForgetMainWindow()
    End Sub

    <OneTimeTearDown>
    Public Sub RemoveFolder()
        ForgetMainWindow()
        CDatabaseManager.this = Nothing
        Environment.SetEnvironmentVariable("SALONPILOT_DATA", Nothing)
        Environment.CurrentDirectory = _currentDir
        Try
            Directory.Delete(_folder, True)
        Catch
        End Try
    End Sub

    ''' <summary>No main window, and none of the global switches its constructor registers.</summary>
    Private Shared Sub ForgetMainWindow()
        GetType(ApplicationFrame).GetField("_this", BindingFlags.NonPublic Or BindingFlags.Static).SetValue(Nothing, Nothing)
        For Each name As String In {"CashCheckWithPwd", "OpenDailyIncomeWithPwd", "TicketsVisible", "TicketsWithPwd", "OpenDrawerWithPwd"}
            CGlobalVariables.Remove(name)
        Next
    End Sub

    ''' <summary>The main window, made by the first test that needs it.</summary>
    Private Shared Function MainWindow() As ApplicationFrame
        Try
            Return ApplicationFrame.Create()
        Catch ex As InvalidOperationException
            Return CType(GetType(ApplicationFrame).GetField("_this", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing), ApplicationFrame)
        End Try
    End Function

    ' The customer file (Kundenkartei) closed by the user: the next click on its ribbon button opens a
    ' new window instead of showing the disposed one.
    <Test>
    Public Sub CustomerFileOpensAgainAfterClose()
        Dim frame As ApplicationFrame = MainWindow()
        Dim click As MethodInfo = GetType(ApplicationFrame).GetMethod("RibBarCustomer_ItemClick", Instance)
        Dim opened As FieldInfo = GetType(ApplicationFrame).GetField("kundenVerwN", Instance)

        click.Invoke(frame, {Nothing, Nothing})
        Dim first = CType(opened.GetValue(frame), MdiKundenverwaltungNeu)
        Assert.IsNotNull(first)
        first.Close()
        Assert.IsNull(opened.GetValue(frame))

        click.Invoke(frame, {Nothing, Nothing})
        Dim second = CType(opened.GetValue(frame), MdiKundenverwaltungNeu)
        Assert.IsNotNull(second)
        Assert.AreNotSame(first, second)
        Assert.IsFalse(second.IsDisposed)
        second.Close()
    End Sub

    ' The start page's news feeds: the stored source and, after "Hole News", its headlines fill the lists.
    <Test>
    Public Sub NewsFeedListsShowTheStoredSourceAndItsHeadlines()
        Dim feed As String = Path.Combine(_folder, "news.xml")
        File.WriteAllText(feed, "<feed xmlns=""http://www.w3.org/2005/Atom"">" &
                          "<entry><title>Neue Farbtrends im Winter</title><link href=""http://127.0.0.1/farbtrends""/><updated>14.12.2026</updated></entry>" &
                          "<entry><title>Messe für Haarpflege in Köln</title><link href=""http://127.0.0.1/messe""/><updated>13.12.2026</updated></entry></feed>")
        ' as ApplicationFrame.InitRSS stores a plug-in's source
        Dim source As New RSSItem(0, 0) With {.URL = feed, .Select = "/feed/entry", .Title = "title", .Link = "link",
                                               .Description = "summary", .ChangeDate = "updated", .Name = "Friseur-Nachrichten", .Source = 7}
        source.insert()
        Dim frame As ApplicationFrame = MainWindow()
        frame.WebNewsSourceTableAdapter.Fill(frame.Sms_pro_rssDataSet.WebNewsSource)
        GetType(ApplicationFrame).GetMethod("cmdGetRSS_Click", Instance).Invoke(frame, {frame.cmdGetRSS, EventArgs.Empty})

        Assert.AreEqual(1, frame.RSSFeedSourcesView.RowCount)
        Assert.AreEqual("Friseur-Nachrichten", frame.RSSFeedSourcesView.GetRowCellValue(0, "FeedName"))
        Dim titles = Enumerable.Range(0, frame.RSSFeedHeadlinesView.RowCount).Select(Function(i) frame.RSSFeedHeadlinesView.GetRowCellValue(i, "Title"))
        CollectionAssert.AreEquivalent({"Neue Farbtrends im Winter", "Messe für Haarpflege in Köln"}, titles)
    End Sub

    ' The start page's auto-hide panels: pointing at the dashboard's tab in the bottom strip (tabs News,
    ' Umsatz Tachometer) slides the dashboard out above the strip at its own height, raising its MouseEnter
    ' as the dashboard's log-on relies on; the news panel stays in the strip.
    <Test>
    Public Sub PointingAtTheDashboardTabOpensTheDashboard()
        Dim frame As ApplicationFrame = MainWindow()
        Dim strip = frame.hideContainerBottom
        Dim height As Integer = frame.DashBoard.Height
        Dim entered As New List(Of Object)
        AddHandler frame.DashBoard.MouseEnter, Sub(s, e) entered.Add(s)
        AddHandler frame.NewsDockPanel.MouseEnter, Sub(s, e) entered.Add(s)
        strip.GetType().GetMethod("OnMouseMove", Instance).Invoke(strip, {New MouseEventArgs(MouseButtons.None, 0, 240, 10, 0)})

        CollectionAssert.AreEqual({frame.DashBoard}, entered)
        Assert.AreSame(frame, frame.DashBoard.Parent)
        Assert.AreEqual(New Rectangle(strip.Left, strip.Top - height, strip.Width, height), frame.DashBoard.Bounds)
    End Sub

    ' The daily takings (Tageseinnahmen): the buttons anchored in the split's lower panel stay inside it
    ' once the window is shown, so Drucken, E-Mail and OK can be clicked.
    <Test>
    Public Sub DailyIncomeButtonsStayInsideTheirPanel()
        Using dlg As New DlgDailyIncomes()
            dlg.Show()
            For Each name As String In {"OK_Button", "PrintButton", "EMailButton"}
                Dim b = CType(GetType(DlgDailyIncomes).GetProperty(name, Instance).GetValue(dlg), Control)
                Assert.IsTrue(b.Parent.ClientRectangle.Contains(b.Bounds), name & " at " & b.Bounds.ToString())
            Next
            dlg.Close()
        End Using
    End Sub

End Class
