' An MDI window hosts one statistic module and turns the ribbon's period choices (day, week,
' month, quarter, year, last week, last month) into a date range stored on that module. Each time
' the range changes, the caller-supplied fillData delegate is asked for report rows, and the list
' is handed to the module through TimespanChanged. The whileloading flag makes the editor change
' handlers do nothing while code itself is setting editors or dates, so no data is fetched until
' the form has settled. Print, PDF, Excel and e-mail actions are passed to the module, and the
' print-link handlers draw the page header, footer and report title.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars

Public Class MdiStatisticsMainPlugin

    Dim _acc As Integer
    Dim timespan As Integer
    ''' <summary>
    ''' The module holds the actual date range and period. The form keeps no copy, so DateFrom and
    ''' DateUntil below only read and write through to it.
    ''' </summary>
    Dim currentModule As SalonpilotPluginInterface.IStatisticModule
    Dim _uid As String

    ''' <summary>
    ''' Starts True so that any EditValueChanged raised while InitializeComponent sets up the ribbon
    ''' editors is ignored by the handlers.
    ''' </summary>
    Dim whileloading As Boolean = True
    ''' <summary>
    ''' Receives the range as the form computed it; both ends are included, as the day view passes
    ''' the same date twice.
    ''' </summary>
    Public Delegate Function _fillData(ByVal dateFrom As Date, ByVal dateUntil As Date) As List(Of SalonpilotPluginInterface.CGenericReportData)
    ''' <summary>
    ''' Set by the code that creates the window. While it is Nothing, ranges still change on the
    ''' module but TimespanChanged is never called.
    ''' </summary>
    Public fillData As _fillData

    Private Property DateFrom() As Date
        Get
            ' The start date is read from the module on every access, so it always reflects what
            ' other code last wrote to currentModule.DateFrom.
            Return IIf(currentModule IsNot Nothing, currentModule.DateFrom, Nothing)
        End Get
        Set(ByVal value As Date)
            ' Without a module the new value is silently dropped.
            If currentModule IsNot Nothing Then
                currentModule.DateFrom = value
            End If
        End Set
    End Property

    Private Property DateUntil() As Date
        Get
            Return IIf(currentModule IsNot Nothing, currentModule.DateUntil, Nothing)
        End Get
        Set(ByVal value As Date)
            If currentModule IsNot Nothing Then
                currentModule.DateUntil = value
            End If
        End Set
    End Property

    Friend ReadOnly Property statisticModule() As SalonpilotPluginInterface.IStatisticModule
        Get
            Return currentModule
        End Get
    End Property

    Friend ReadOnly Property ID() As String
        Get
            Return _uid
        End Get
    End Property

    ''' <summary>
    ''' Requires a module and throws if none is given, so every handler below can use currentModule
    ''' without a check. The range starts as today to today.
    ''' </summary>
    Sub New(ByVal myCashAccountId As Integer, ByVal statModule As SalonpilotPluginInterface.IStatisticModule, ByVal id As String)

        ' Dieser Aufruf ist für den Designer erforderlich.
        _acc = myCashAccountId
        _uid = id
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        If statModule Is Nothing Then
            Throw New Exception("Statistisches Modul nicht gefunden")
        Else
            currentModule = statModule
            ' The Docker control is handed to the module before its Init is called in the Load
            ' handler.
            currentModule.Register(Docker)
            Me.Text = currentModule.ModuleName
            DateFrom = Date.Today
            DateUntil = Date.Today
        End If
        whileloading = False

    End Sub

    ''' <summary>
    ''' Fills all period editors with defaults for today while the flag is on, so none of their
    ''' change handlers fetch. It then shows day mode and makes a single fetch for the module's
    ''' current range.
    ''' </summary>
    Private Sub MdiStatisticsMainPlugin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        whileloading = True
        currentModule.Init()
        RDateYear.EditValue = Date.Today.Year
        RDateDay.EditValue = Date.Today
        RDateMonth.EditValue = Date.Today.Month
        ' Moves back to the Monday of the current week. Weekday counted from Monday gives 1 to 7, so on a
        ' Wednesday (3) this adds -2 days.
        Dim weekLast As Date = Date.Today.AddDays(-DateAndTime.Weekday(Date.Today, FirstDayOfWeek.Monday) + 1)
        ' The week editors default to that Monday and the Sunday six days after it, matching the
        ' 7-day rule kept by the two week handlers.
        RDateFrom.EditValue = weekLast
        RDateUntil.EditValue = weekLast.AddDays(6)

        RDateDay.Visibility = BarItemVisibility.Always
        RDateFrom.Visibility = BarItemVisibility.Never
        RDateUntil.Visibility = BarItemVisibility.Never
        RDateMonth.Visibility = BarItemVisibility.Never
        RDateQuarter.Visibility = BarItemVisibility.Never
        RDateYear.Visibility = BarItemVisibility.Never
        currentModule.DateFrom = DateFrom
        currentModule.DateUntil = DateUntil
        whileloading = False
        ' The range fetched here is still the one set by the constructor, not the week defaults
        ' above.
        If fillData IsNot Nothing Then
            currentModule.TimespanChanged(fillData(DateFrom, DateUntil))
        End If

    End Sub

    ''' <summary>
    ''' A new week start forces the end to six days later, so a Monday start gives the following
    ''' Sunday.
    ''' </summary>
    Private Sub RDateFrom_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RDateFrom.EditValueChanged
        If Not whileloading Then
            DateFrom = RDateFrom.EditValue
            DateUntil = DateFrom.AddDays(+6)
            ' Writing RDateUntil raises its handler, which recomputes the start from the end.
            ' Skipping an equal value avoids that extra round and its extra fetch.
            If DateUntil <> RDateUntil.EditValue Then RDateUntil.EditValue = DateUntil
            If fillData IsNot Nothing Then
                currentModule.TimespanChanged(fillData(DateFrom, DateUntil))
            End If

        End If
    End Sub
    ''' <summary>
    ''' Mirrors the start handler: the start becomes six days before the chosen end. Setting
    ''' RDateFrom may raise its handler, which derives the same end date, so its equality check
    ''' stops the loop there.
    ''' </summary>
    Private Sub RDateUntil_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RDateUntil.EditValueChanged
        If Not whileloading Then
            DateUntil = RDateUntil.EditValue
            DateFrom = DateUntil.AddDays(-6)
            RDateFrom.EditValue = DateFrom
            If fillData IsNot Nothing Then
                currentModule.TimespanChanged(fillData(DateFrom, DateUntil))
            End If

        End If
    End Sub

    Private Sub RButClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RButClose.ItemClick
        Me.Close()
    End Sub

    ''' <summary>
    ''' One handler serves all five period buttons and picks by item name. It sets the module's
    ''' Period code (0 day, 1 week, 2 month, 3 quarter, 4 year) and shows only the editors that
    ''' period needs. It then calls the matching change handler directly, so the range is rebuilt
    ''' and fetched from values already in the editors.
    ''' </summary>
    Private Sub RButDay_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RButWeek.ItemClick, RButQuarter.ItemClick, RButMonth.ItemClick, RButDay.ItemClick, RButYear.ItemClick
        RDateFrom.Visibility = BarItemVisibility.Never
        Dim barManager As DevExpress.XtraBars.Ribbon.RibbonBarManager = CType(sender, DevExpress.XtraBars.Ribbon.RibbonBarManager)
        Select Case e.Item.Name
            Case "RButDay"
                currentModule.Period = 0
                RDateDay.Visibility = BarItemVisibility.Always
                RDateFrom.Visibility = BarItemVisibility.Never
                RDateUntil.Visibility = BarItemVisibility.Never
                RDateMonth.Visibility = BarItemVisibility.Never
                RDateQuarter.Visibility = BarItemVisibility.Never
                RDateYear.Visibility = BarItemVisibility.Never
                RDateDay_EditValueChanged(sender, Nothing)
            Case "RButWeek"
                currentModule.Period = 1
                RDateDay.Visibility = BarItemVisibility.Never
                RDateFrom.Visibility = BarItemVisibility.Always
                RDateUntil.Visibility = BarItemVisibility.Always
                RDateMonth.Visibility = BarItemVisibility.Never
                RDateQuarter.Visibility = BarItemVisibility.Never
                RDateYear.Visibility = BarItemVisibility.Never
                ' Week mode rebuilds its range from the end date in RDateUntil.
                RDateUntil_EditValueChanged(sender, Nothing)
            Case "RButMonth"
                currentModule.Period = 2
                RDateDay.Visibility = BarItemVisibility.Never
                RDateFrom.Visibility = BarItemVisibility.Never
                RDateUntil.Visibility = BarItemVisibility.Never
                RDateMonth.Visibility = BarItemVisibility.Always
                RDateQuarter.Visibility = BarItemVisibility.Never
                RDateYear.Visibility = BarItemVisibility.Always
                ' Month mode reuses the year handler, which chooses its branch from whichever
                ' period button is down.
                RDateYear_EditValueChanged(sender, Nothing)
            Case "RButQuarter"
                currentModule.Period = 3
                RDateDay.Visibility = BarItemVisibility.Never
                RDateFrom.Visibility = BarItemVisibility.Never
                RDateUntil.Visibility = BarItemVisibility.Never
                RDateMonth.Visibility = BarItemVisibility.Never
                RDateQuarter.Visibility = BarItemVisibility.Always
                RDateYear.Visibility = BarItemVisibility.Always
                RDateQuarter_EditValueChanged(sender, Nothing)
            Case "RButYear"
                currentModule.Period = 4
                RDateDay.Visibility = BarItemVisibility.Never
                RDateFrom.Visibility = BarItemVisibility.Never
                RDateUntil.Visibility = BarItemVisibility.Never
                RDateMonth.Visibility = BarItemVisibility.Never
                RDateQuarter.Visibility = BarItemVisibility.Never
                RDateYear.Visibility = BarItemVisibility.Always
                RDateYear_EditValueChanged(sender, Nothing)
        End Select
    End Sub

    ''' <summary>
    ''' A day is a one-date range, with start and end equal.
    ''' </summary>
    Private Sub RDateDay_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RDateDay.EditValueChanged
        If Not whileloading Then
            DateFrom = RDateDay.EditValue
            DateUntil = DateFrom
            If fillData IsNot Nothing Then
                currentModule.TimespanChanged(fillData(DateFrom, DateUntil))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Serves both the month and the year editor. The branch is chosen by the pressed period
    ''' button, not by which editor changed.
    ''' </summary>
    Private Sub RDateYear_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RDateMonth.EditValueChanged, RDateYear.EditValueChanged
        If Not whileloading Then
            ' Both dates are first seeded from the day editor. If none of the year, month or
            ' quarter buttons is down, they stay on that day and nothing is fetched.
            DateFrom = RDateDay.EditValue
            DateUntil = DateFrom
            ' The editor values are converted to Integer, which relies on Load having stored
            ' numbers in them.
            Dim month As Integer = RDateMonth.EditValue
            Dim year As Integer = RDateYear.EditValue
            If RButYear.Down Then
                DateFrom = New Date(year, 1, 1)
                DateUntil = New Date(year, 12, 31)
                If fillData IsNot Nothing Then
                    currentModule.TimespanChanged(fillData(DateFrom, DateUntil))
                End If
            ElseIf RButMonth.Down Then
                DateFrom = New Date(year, month, 1)
                ' DaysInMonth gives the last day, so month 2 ends on the 28th in a common year and
                ' on the 29th in a leap year.
                DateUntil = New Date(year, month, Date.DaysInMonth(year, month))
                If fillData IsNot Nothing Then
                    currentModule.TimespanChanged(fillData(DateFrom, DateUntil))
                End If
            ElseIf RButQuarter.Down Then
                ' Quarter mode needs both the quarter and the year editor, so the quarter handler
                ' builds the range.
                RDateQuarter_EditValueChanged(sender, e)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The quarter is found by looking for Q1 to Q4 in the editor's text, and the year comes from
    ''' RDateYear. If the text holds none of these, the previous dates stay and are fetched again;
    ''' if the editor is empty, nothing happens.
    ''' </summary>
    Private Sub RDateQuarter_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RDateQuarter.EditValueChanged
        If Not whileloading Then
            If RDateQuarter.EditValue IsNot Nothing Then
                If RDateQuarter.EditValue.ToString.Contains("Q1") Then
                    DateFrom = New Date(RDateYear.EditValue, 1, 1)
                    DateUntil = New Date(RDateYear.EditValue, 3, 31)
                ElseIf RDateQuarter.EditValue.ToString.Contains("Q2") Then
                    DateFrom = New Date(RDateYear.EditValue, 4, 1)
                    DateUntil = New Date(RDateYear.EditValue, 6, 30)
                ElseIf RDateQuarter.EditValue.ToString.Contains("Q3") Then
                    DateFrom = New Date(RDateYear.EditValue, 7, 1)
                    DateUntil = New Date(RDateYear.EditValue, 9, 30)
                ElseIf RDateQuarter.EditValue.ToString.Contains("Q4") Then
                    DateFrom = New Date(RDateYear.EditValue, 10, 1)
                    DateUntil = New Date(RDateYear.EditValue, 12, 31)
                End If
                If fillData IsNot Nothing Then
                    currentModule.TimespanChanged(fillData(DateFrom, DateUntil))
                End If
            End If
        End If
    End Sub

    Private Sub RButPrint_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RButPrint.ItemClick
        currentModule.Print()
    End Sub

    ''' <summary>
    ''' The footer shows a German "page X of Y" text at the right and the print date and time at the
    ''' left. A zero-width rectangle with AutoWidth lets each brick size itself to its text.
    ''' </summary>
    Private Sub PrintableComponentLinkSalesStatistics_CreateMarginalFooterArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs) Handles PrintableComponentLinkSalesStatistics.CreateMarginalFooterArea
        Dim summary As String = "Seite {0} von {1}"
        e.Graph.Font = New System.Drawing.Font("Tahoma", 9, FontStyle.Regular)
        e.Graph.BackColor = Color.Transparent
        Dim r As New RectangleF(0, 0, 0, e.Graph.Font.Height)

        Dim pi As DevExpress.XtraPrinting.PageInfoBrick = e.Graph.DrawPageInfo(DevExpress.XtraPrinting.PageInfo.NumberOfTotal, summary, Color.Black, r, DevExpress.XtraPrinting.BorderSide.None)
        pi.Alignment = DevExpress.XtraPrinting.BrickAlignment.Far
        pi.AutoWidth = True
        pi = e.Graph.DrawPageInfo(DevExpress.XtraPrinting.PageInfo.DateTime, "", Color.Black, r, DevExpress.XtraPrinting.BorderSide.None)
        pi.Alignment = DevExpress.XtraPrinting.BrickAlignment.Near
        pi.AutoWidth = True

    End Sub

    ''' <summary>
    ''' Every page header carries a fixed title line across the full printable width.
    ''' </summary>
    Private Sub PrintableComponentLinkSalesStatistics_CreateMarginalHeaderArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs) Handles PrintableComponentLinkSalesStatistics.CreateMarginalHeaderArea
        e.Graph.Font = New System.Drawing.Font("Tahoma", 9, FontStyle.Regular)
        e.Graph.BackColor = Color.Transparent
        Dim r As New RectangleF(0, 0, e.Graph.ClientPageSize.Width, e.Graph.Font.Height)
        e.Graph.DrawString("Calrodex Report", Color.Black, r, DevExpress.XtraPrinting.BorderSide.None)
    End Sub

    ''' <summary>
    ''' The report title shows one date when start and end match, or a from-to range otherwise, both
    ''' in dd.MM.yyyy form.
    ''' </summary>
    Private Sub PrintableComponentLinkSalesStatistics_CreateReportHeaderArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs) Handles PrintableComponentLinkSalesStatistics.CreateReportHeaderArea

        Dim dateStr As String
        If DateFrom = DateUntil Then
            dateStr = Format(DateFrom, "dd.MM.yyyy")
        Else
            dateStr = Format(DateFrom, "dd.MM.yyyy") & " - " & Format(DateUntil, "dd.MM.yyyy")

        End If
        Dim capStr As String = currentModule.ReportHeader
        ' A non-empty ReportHeader from the module replaces the generated title. In VB a Nothing
        ' string also compares equal to "", so Nothing falls back as well.
        If capStr = "" Then capStr = currentModule.ModuleName & " " & dateStr

        Dim pi As New DevExpress.XtraPrinting.BrickStringFormat(StringAlignment.Center)
        e.Graph.StringFormat = pi
        e.Graph.Font = New Font("Tahoma", 14, FontStyle.Bold)
        ' The title is drawn centered in a full-width band 50 units high.
        Dim r As New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 50)
        e.Graph.DrawString(capStr, Color.Maroon, r, DevExpress.XtraPrinting.BorderSide.None)


    End Sub

    ''' <summary>
    ''' Sets Period and the dates directly on the module, without touching the ribbon editors or
    ''' buttons, which keep showing their earlier values. The flag is on only while the dates are
    ''' written.
    ''' </summary>
    Private Sub RBarLastWeek_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarLastWeek.ItemClick
        whileloading = True
        currentModule.Period = 1
        Dim dateLast As Date
        dateLast = Today.AddDays(-7)
        ' Going back seven days and then to that day's Monday gives the Monday of the previous
        ' week; the end is the Sunday six days later.
        dateLast = dateLast.AddDays(-DateAndTime.Weekday(dateLast, FirstDayOfWeek.Monday) + 1)
        currentModule.DateFrom = dateLast
        currentModule.DateUntil = dateLast.AddDays(6)
        whileloading = False
        If fillData IsNot Nothing Then
            currentModule.TimespanChanged(fillData(DateFrom, DateUntil))
        End If
    End Sub

    ''' <summary>
    ''' January wraps to December of the previous year, so month 1 gives month 12 and year minus
    ''' one; any other month gives the month before it in the same year.
    ''' </summary>
    Private Sub RBarLastMonth_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarLastMonth.ItemClick
        whileloading = True
        currentModule.Period = 2
        Dim curMonth As Integer = Month(Today)
        Dim LastMonth As Integer = IIf(curMonth = 1, 12, curMonth - 1)
        Dim yr As Integer = IIf(curMonth = 1, Year(Today) - 1, Year(Today))
        currentModule.DateFrom = New Date(yr, LastMonth, 1)
        ' The range runs from the 1st to that month's last day as given by DaysInMonth.
        currentModule.DateUntil = New Date(yr, LastMonth, Date.DaysInMonth(yr, LastMonth))
        whileloading = False
        If fillData IsNot Nothing Then
            currentModule.TimespanChanged(fillData(DateFrom, DateUntil))
        End If
    End Sub

    Private Sub RBarSaveAsPDF_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarSaveAsPDF.ItemClick
        currentModule.ExportPDF()
    End Sub

    ''' <summary>
    ''' Exports a PDF without asking for a path and opens the mail dialog only when the returned
    ''' file exists. The Using block disposes the dialog after it closes.
    ''' </summary>
    Private Sub RBarSendEMail_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarSendEMail.ItemClick
        Dim newpath As String = currentModule.ExportPDFNoDialog()
        If IO.File.Exists(newpath) Then
            Using dlgEMail As New DlgSendNewEmail
                dlgEMail.AddAttachmentToMail(newpath)
                ' The dates in the subject use the default Date-to-string conversion, so the
                ' format follows the current culture.
                dlgEMail.MailSubject = String.Format("{0} {1}-{2}", currentModule.ModuleName, DateFrom, DateUntil)
                dlgEMail.ShowDialog()
            End Using
        End If
    End Sub

    Private Sub RBarSaveAsXLS_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarSaveAsXLS.ItemClick
        currentModule.ExportExcel()
    End Sub
End Class
