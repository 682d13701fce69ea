Imports DevExpress.XtraBars.Docking

Partial Public Class ApplicationFrame
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region "Dashboard"

    ''' <summary>
    ''' Set while the week editors are brought in line with each other, so they do not answer each other.
    ''' </summary>
    Private weekSync As Boolean

    ''' <summary>
    ''' Fills the selected dashboard page for the period of the date chooser (getDate). Nothing happens
    ''' before the log-on (dashboardAccess) or while the editors are being set (isBusy).
    ''' </summary>
    Private Sub RefreshDashboard()
        ' isBusy and dashboardAccess are set elsewhere in the form. The check comes first, so the
        ' timer, the tab events and the date editors can all call this freely.
        If isBusy OrElse Not dashboardAccess Then Exit Sub
        Cursor = Cursors.WaitCursor
        ' The Finally puts the cursor back even when a page's query throws.
        Try
            If DBDashboardGRID.SelectedTabPage Is DBTabService Then
                modifyDashboardService()
            ElseIf DBDashboardGRID.SelectedTabPage Is DBTabTakeHome Then
                modifyDashboardTakeHome()
            ElseIf DBDashboardGRID.SelectedTabPage Is DBTabEmployee Then
                modifyDashboardEmployees()
            Else
                ' Every page other than the three named ones, including "Statistiken", falls
                ' through to the statistics page.
                modifyDashboardStatistics()
            End If
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Turnover, averages per ticket and counts of the period (page "Statistiken").
    ''' </summary>
    Private Sub modifyDashboardStatistics()
        Dim fromDate As New Date
        Dim toDate As New Date
        getDate(fromDate, toDate)

        ' The button turns red for the duration of the queries and green again at the end. An
        ' exception in between leaves it red.
        playButton.Image = dotimages.Images.Item("red")
        Dim service As CIncomeValue.CIncomeStat = CIncomeValue.retrievePositionSumMA(fromDate, toDate, EProductKind.service, 0, 0)
        Dim takeHome As CIncomeValue.CIncomeStat = CIncomeValue.retrievePositionSumMA(fromDate, toDate, EProductKind.article, 0, 0)
        Dim tickets As CIncomeValue.CIncomeStat = CIncomeValue.TicketValuesMA(fromDate, toDate, 0, 0)
        Dim customers As Integer = CIncomeValue.GetAmountCustomers(0, fromDate, toDate, ECustomerType.all, 0)
        ' The sum of service and take-home turnover is the base for both percentage shares below.
        Dim positions As Decimal = service.value + takeHome.value

        DBServiceAbs.EditValue = String.Format("{0:c}", service.value)
        DBTakeHomeAbs.EditValue = String.Format("{0:c}", takeHome.value)
        DBAbs.EditValue = String.Format("{0:c}", tickets.value)
        ' The zero check returns 0 for an empty period. Example: service 300 and take-home 100
        ' give a base of 400, so the fields show 75.0 % and 25.0 %.
        DBServiceRel.EditValue = String.Format("{0:p1}", If(positions = 0, 0D, service.value / positions))
        DBTakeHomeRel.EditValue = String.Format("{0:p1}", If(positions = 0, 0D, takeHome.value / positions))
        DBServPcs.EditValue = service.count
        DBTakeHomePcs.EditValue = takeHome.count
        DBTicketCount.EditValue = tickets.count

        ' With no tickets, the divisor is 1, so the averages show 0 instead of failing on a
        ' decimal division by zero. Example: 4 tickets and 300 service turnover give 75 per
        ' ticket.
        Dim n As Integer = Math.Max(tickets.count, 1)
        DBServiceAvg.EditValue = String.Format("{0:c}", service.value / n)
        DBTakeHomeAvg.EditValue = String.Format("{0:c}", takeHome.value / n)
        DBSumAvg.EditValue = String.Format("{0:c}", tickets.value / n)
        ' Here "/" is not integer division, so 6 services over 4 tickets show as 1.5.
        DBServiceCountAvg.EditValue = String.Format("{0:n1}", service.count / n)
        DBTakeHomeCountAvg.EditValue = String.Format("{0:n1}", takeHome.count / n)

        DBTicketCountS.EditValue = tickets.count
        DBClientCountS.EditValue = customers
        DBServiceCountS.EditValue = CIncomeValue.TicketValuesOnly(fromDate, toDate, True, 0).count
        DBTakeHomeCountS.EditValue = CIncomeValue.TicketValuesOnly(fromDate, toDate, False, 0).count
        playButton.Image = dotimages.Images.Item("green")
    End Sub

    Private Sub DBDashboardGRID_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles DBDashboardGRID.SelectedPageChanged
        RefreshDashboard()
    End Sub

    Private Sub DBDateChooser_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles DBDateChooser.SelectedPageChanged
        RefreshDashboard()
    End Sub

    ''' <summary>
    ''' All plain date editors share this handler. The two week editors have their own handlers
    ''' because they must keep each other in line.
    ''' </summary>
    Private Sub DBDate_EditValueChanged(sender As Object, e As EventArgs) Handles DBDateDay.EditValueChanged, DBDateMonth.EditValueChanged, DBCalMonthYear.EditValueChanged, DBDateYear.EditValueChanged, DBDateFrom.EditValueChanged, DBDateTo.EditValueChanged
        RefreshDashboard()
    End Sub

    ''' <summary>
    ''' A day of the week sets calendar week, year and the span shown beside them.
    ''' </summary>
    Private Sub DBDateWeek_EditValueChanged(sender As Object, e As EventArgs) Handles DBDateWeek.EditValueChanged
        ' The check returns early when the change came from the calendar-week handler, or when the
        ' editor was cleared.
        If weekSync OrElse DBDateWeek.EditValue Is Nothing Then Exit Sub
        Dim day As Date = CDate(DBDateWeek.EditValue)
        Dim week As New CMyWeek(day)
        ' weekSync brackets both assignments. Without it, DBCalWeek_EditValueChanged would fire on
        ' each one and write a Monday back into DBDateWeek, replacing the chosen day.
        weekSync = True
        DBCalWeek.EditValue = week.number
        DBCalWeekYear.EditValue = day.Year
        weekSync = False
        DBCalWeekSpan.Text = String.Format("{0:dd.MM.} - {1:dd.MM.yyyy}", week.monday, week.sunday)
        RefreshDashboard()
    End Sub

    ''' <summary>
    ''' Calendar week and year set the Monday of that ISO week (week 1 holds 4 January) as the week's
    ''' day, and the span beside them.
    ''' </summary>
    Private Sub DBCalWeek_EditValueChanged(sender As Object, e As EventArgs) Handles DBCalWeek.EditValueChanged, DBCalWeekYear.EditValueChanged
        ' Empty or zero editors are skipped. New Date would throw for year 0, and week 0 has no
        ' Monday.
        If weekSync OrElse DBCalWeek.Value < 1 OrElse DBCalWeekYear.Value < 1 Then Exit Sub
        Dim jan4 As New Date(CInt(DBCalWeekYear.Value), 1, 4)
        ' (DayOfWeek + 6) Mod 7 counts days back to Monday, with Sunday giving 6. Example: if 4
        ' January is a Thursday (DayOfWeek 4), it steps back 3 days to week 1's Monday. Each later
        ' week adds 7 days.
        Dim monday As Date = jan4.AddDays(7 * (CInt(DBCalWeek.Value) - 1) - (jan4.DayOfWeek + 6) Mod 7)
        weekSync = True
        DBDateWeek.EditValue = monday
        weekSync = False
        DBCalWeekSpan.Text = String.Format("{0:dd.MM.} - {1:dd.MM.yyyy}", monday, monday.AddDays(6))
        RefreshDashboard()
    End Sub

    Private Sub SetNow_Click(sender As Object, e As EventArgs) Handles SetNow.Click
        Dim now As Date = GlobalCache.Now
        ' isBusy makes RefreshDashboard return at once, so the seven editor changes do not each
        ' run a query.
        isBusy = True
        DBDateYear.EditValue = now.Year
        DBCalWeekYear.EditValue = now.Year
        DBCalMonthYear.EditValue = now.Year
        DBDateMonth.EditValue = now.Month
        DBDateDay.EditValue = now.Date
        DBDateFrom.EditValue = now.Date
        DBDateTo.EditValue = now.Date
        isBusy = False
        ' This is set after isBusy is cleared, so its handler can recompute week number and span
        ' from today. That replaces any Monday the DBCalWeekYear change above may have set. If the
        ' value does not change, no event fires, and the explicit refresh below still runs.
        DBDateWeek.EditValue = now.Date
        RefreshDashboard()
    End Sub

    ''' <summary>
    ''' The dashboard shows its figures only after a log-on with the statistics right.
    ''' </summary>
    Private Sub LogonButton_Click(sender As Object, e As EventArgs) Handles LogonButton.Click
        Dim accessRC As Integer = CUser.Create().CheckModulAccess("statistics")
        ' Access is granted for any positive result or for -111, and refused for every other
        ' value.
        dashboardAccess = accessRC > 0 Or accessRC = -111
        LogonButton.Visible = Not dashboardAccess
        DashboardPanel.Visible = dashboardAccess
        If dashboardAccess Then
            RefreshDashboard()
            DashboardTimer.Start()
        End If
    End Sub

    ''' <summary>
    ''' Panel and button visibility are read again on each entry, and the timer restarts, because
    ''' leaving the dock stops it.
    ''' </summary>
    Private Sub DashBoard_MouseEnter(sender As Object, e As EventArgs) Handles DashBoard.MouseEnter
        LogonButton.Visible = Not dashboardAccess
        DashboardPanel.Visible = dashboardAccess
        If dashboardAccess Then DashboardTimer.Start()
    End Sub

    Private Sub DashBoard_MouseLeave(sender As Object, e As EventArgs) Handles DashBoard.MouseLeave
        ' Moving onto a control inside the panel is no leaving.
        If Not DashBoard.ClientRectangle.Contains(DashBoard.PointToClient(Cursor.Position)) Then DashboardTimer.Stop()
    End Sub

    ''' <summary>
    ''' Refreshes the figures while the dashboard is open.
    ''' </summary>
    Private Sub DashboardTimer_Tick(sender As Object, e As EventArgs) Handles DashboardTimer.Tick
        RefreshDashboard()
    End Sub

    Private Sub playButton_MouseEnter(sender As Object, e As EventArgs) Handles playButton.MouseEnter
        playButton.Image = dotimages.Images.Item("yellow")
    End Sub

    Private Sub playButton_MouseLeave(sender As Object, e As EventArgs) Handles playButton.MouseLeave
        playButton.Image = dotimages.Images.Item("green")
    End Sub

    Private Sub playButton_MouseDown(sender As Object, e As MouseEventArgs) Handles playButton.MouseDown
        playButton.Image = dotimages.Images.Item("blue")
    End Sub

    Private Sub playButton_MouseUp(sender As Object, e As MouseEventArgs) Handles playButton.MouseUp
        RefreshDashboard()
        playButton.Image = dotimages.Images.Item("green")
    End Sub

    Private Sub RBarCheckDashboard_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarCheckDashboard.CheckedChanged
        ' Events raised before the form's handle exists are ignored, so the dock keeps its
        ' designer state during start-up.
        If Not IsHandleCreated Then Exit Sub
        DashBoard.Visibility = If(RBarCheckDashboard.Checked, DockVisibility.AutoHide, DockVisibility.Hidden)
    End Sub

#End Region

#Region "News"

    Private Sub RBarRss_CheckedChanged(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarRss.CheckedChanged
        If Not IsHandleCreated Then Exit Sub
        NewsDockPanel.Visibility = If(RBarRss.Checked, DockVisibility.AutoHide, DockVisibility.Hidden)
    End Sub

    ''' <summary>
    ''' Shows the headlines of the clicked source.
    ''' </summary>
    Private Sub RSSFeedSourcesView_RowClick(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowClickEventArgs) Handles RSSFeedSourcesView.RowClick
        Dim source As Object = RSSFeedSourcesView.GetRowCellValue(e.RowHandle, "Source")
        If source Is Nothing OrElse IsDBNull(source) Then Exit Sub
        ' The source is converted with CInt so the filter compares numbers. For example, source 3
        ' gives "WebNewsSourceID = 3".
        WebNewsItemBindingSource.Filter = "WebNewsSourceID = " & CInt(source).ToString()
    End Sub

    ''' <summary>
    ''' Fetches the news of every source and shows them.
    ''' </summary>
    Private Sub cmdGetRSS_Click(sender As Object, e As EventArgs) Handles cmdGetRSS.Click
        Cursor = Cursors.WaitCursor
        Try
            ' Sources with a null Source value are skipped. Afterwards both tables are refilled
            ' from the database, so the grids show whatever the loop stored.
            For Each row As DataRow In Sms_pro_rssDataSet.WebNewsSource.Rows
                If Not IsDBNull(row("Source")) Then
                    Dim feed As New CRSSFeed(CInt(row("Source")))
                End If
            Next
            WebNewsSourceTableAdapter.Fill(Sms_pro_rssDataSet.WebNewsSource)
            WebNewsItemTableAdapter.Fill(Sms_pro_rssDataSet.WebNewsItem)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the selected headlines.
    ''' </summary>
    Private Sub cmdDeleteFeed_Click(sender As Object, e As EventArgs) Handles cmdDeleteFeed.Click
        ' All selected rows are removed first, and the table is refilled only once at the end.
        ' This keeps the row handles valid while the loop is still using them.
        Dim rows() As Integer = RSSFeedHeadlinesView.GetSelectedRows()
        If rows Is Nothing OrElse rows.Length = 0 Then Exit Sub
        For Each h As Integer In rows
            Dim id As Object = RSSFeedHeadlinesView.GetRowCellValue(h, "id")
            If id IsNot Nothing AndAlso Not IsDBNull(id) Then CWebNewsItem.remove(CInt(id))
        Next
        WebNewsItemTableAdapter.Fill(Sms_pro_rssDataSet.WebNewsItem)
    End Sub

    ''' <summary>
    ''' Returns "" when no row is focused or the link is null, and both callers treat "" as nothing
    ''' to open.
    ''' </summary>
    Private Function FocusedNewsLink() As String
        Dim link As Object = RSSFeedHeadlinesView.GetFocusedRowCellValue("Link")
        If link Is Nothing OrElse IsDBNull(link) Then Return ""
        Return CStr(link)
    End Function

    ''' <summary>
    ''' Opens the focused article in the system's browser.
    ''' </summary>
    Private Sub cmdOpenBrowser_Click(sender As Object, e As EventArgs) Handles cmdOpenBrowser.Click, RSSFeedHeadlinesView.DoubleClick
        Dim link As String = FocusedNewsLink()
        If link = "" Then Exit Sub
        Try
            ' Process.Start with a link opens it in the system's default handler. A failure is
            ' shown to the user in a message box.
            Process.Start(link)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the focused article in the news browser and marks it read.
    ''' </summary>
    Private Sub RSSFeedHeadlinesView_Click(sender As Object, e As EventArgs) Handles RSSFeedHeadlinesView.Click
        Dim link As String = FocusedNewsLink()
        If link = "" Then Exit Sub
        Try
            ' A navigation failure is only written to the console, and the article is still marked
            ' as read.
            RSSWebBrowser.Navigate(link)
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
        Dim row As DataRow = RSSFeedHeadlinesView.GetFocusedDataRow()
        ' Object.Equals treats DBNull and False alike, so both get marked. Update writes only when
        ' the flag actually changes.
        If row IsNot Nothing AndAlso Not Object.Equals(row("MessageRead"), True) Then
            row("MessageRead") = True
            WebNewsItemTableAdapter.Update(Sms_pro_rssDataSet.WebNewsItem)
        End If
    End Sub

    Private Sub RSSWebBrowser_ProgressChanged(sender As Object, e As WebBrowserProgressChangedEventArgs) Handles RSSWebBrowser.ProgressChanged
        If e.MaximumProgress > 0 Then
            ' Integer division, capped at 100. Example: 30 of 120 gives 25. A maximum of 0 or less
            ' shows 0 instead of dividing by zero.
            StatusbarProgress.EditValue = CInt(Math.Min(100, e.CurrentProgress * 100 \ e.MaximumProgress))
        Else
            StatusbarProgress.EditValue = 0
        End If
    End Sub

#End Region

    Private Sub RBarSendEmail_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarSendEmail.ItemClick
        ' Using disposes the dialog once its modal run ends.
        Using dlg As New DlgSendNewEmail()
            dlg.ShowDialog()
        End Using
    End Sub

End Class
