' Hosts a statistics module in an MDI child window and drives it from a ribbon. The module is
' registered with the form's dock area, holds the selected date range and period, and is told to
' refresh through TimespanChanged whenever the range moves. Period buttons pick day, week, month,
' quarter, year or free interval, show the matching editors, and call the editor handlers directly
' so the range is recomputed at once. Printing and PDF or Excel export either go to the module or
' build a landscape A4 document from the module's printable control through one printable
' component link, whose area events add page header, footer and title.
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports System.IO

Public Class MdiStatisticsMain

    Private _acc As Integer
    Private timespan As Integer ' 0=Tag,1=Woche,2=Monat,3=Quartal,4=Jahr,5=Zeitraum
    Private currentModule As IStatisticModule
    Private _uid As String

    ''' <summary>
    ''' Taken once from GlobalCache.Today() in the constructor and used for the initial range and
    ''' editor defaults; the week button reads the date again when it is clicked.
    ''' </summary>
    Dim currentDay As Date

#Region "DateRange"
    ''' <summary>
    ''' The range lives on the module, not the form. Reads and writes go straight through to
    ''' currentModule, and a write is dropped while no module is set. Without a module the getter
    ''' yields Nothing, which VB converts to the default Date.
    ''' </summary>
    Private Property DateFrom() As Date
        Get
            Return IIf(currentModule IsNot Nothing, currentModule.DateFrom, Nothing)
        End Get
        Set(ByVal Value As Date)
            If currentModule IsNot Nothing Then currentModule.DateFrom = Value
        End Set
    End Property

    Private Property DateUntil() As Date
        Get
            Return IIf(currentModule IsNot Nothing, currentModule.DateUntil, Nothing)
        End Get
        Set(ByVal Value As Date)
            If currentModule IsNot Nothing Then currentModule.DateUntil = Value
        End Set
    End Property

#End Region

    ''' <summary>
    ''' The module check comes before any use of it, so a missing module throws before anything is
    ''' registered. Both range ends start at the same day, giving a one-day range that matches the
    ''' Day period set in Load.
    ''' </summary>
    Public Sub New(ByVal myCashAccountId As Integer, ByVal statModule As IStatisticModule, ByVal id As String)

        _acc = myCashAccountId
        _uid = id

        currentDay = GlobalCache.Today()

        InitializeComponent()
        ' Add Any Initialization After The InitializeComponent() Call.

        If statModule Is Nothing Then
            Throw New Exception("Statistisches Modul nicht gefunden")
        End If

        currentModule = statModule
        ' Registration with the dock area happens here, before Load, so the module has its host
        ' before Init and FillData run.
        currentModule.Register(Docker)
        Me.Text = currentModule.ModuleName
        DateFrom = currentDay
        DateUntil = currentDay

    End Sub

    ''' <summary>
    ''' Exposes the hosted module and the identifier passed to the constructor, so other code can
    ''' find this window by module or id.
    ''' </summary>
    Friend ReadOnly Property statisticModule() As IStatisticModule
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
    ''' Init runs before the editors are seeded and FillData runs last, after Period and both range
    ''' ends are set. Only the single-day editor is shown at first, matching Period 0.
    ''' </summary>
    Private Sub MdiStatisticsMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        currentModule.Init()

        RDateYear.EditValue = currentDay.Year
        RDateDay.EditValue = currentDay
        RDateMonth.EditValue = currentDay.Month

        currentModule.Period = 0 ' Day
        RDateDay.Visibility = BarItemVisibility.Always
        RDateFrom.Visibility = BarItemVisibility.Never
        RDateUntil.Visibility = BarItemVisibility.Never
        RDateMonth.Visibility = BarItemVisibility.Never
        RDateQuarter.Visibility = BarItemVisibility.Never
        RDateYear.Visibility = BarItemVisibility.Never
        currentModule.DateFrom = DateFrom
        currentModule.DateUntil = DateUntil

        currentModule.FillData()

    End Sub

    Private Sub RButClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RButClose.ItemClick
        Me.Close()
    End Sub

#Region "DateRange tick"
    ''' <summary>
    ''' One handler serves all six period buttons and branches on the clicked item's name. Each
    ''' branch sets Period (0 day through 5 interval), shows only the editors for that period and
    ''' then calls the matching editor handler, so the range and the module's data follow the new
    ''' period without waiting for an edit.
    ''' </summary>
    Private Sub RButDay_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RButDay.ItemClick, RButInterval.ItemClick, RButMonth.ItemClick, RButQuarter.ItemClick, RButWeek.ItemClick, RButYear.ItemClick

        RDateFrom.Visibility = BarItemVisibility.Never
        Dim ribbonManager As RibbonBarManager = DirectCast(sender, RibbonBarManager)
        Dim barItem As BarItem = e.Item

        Select Case e.Item.Name
            Case "RButDay"
                currentModule.Period = 0 ' Day
                RDateDay.Visibility = BarItemVisibility.Always
                RDateFrom.Visibility = BarItemVisibility.Never
                RDateUntil.Visibility = BarItemVisibility.Never
                RDateMonth.Visibility = BarItemVisibility.Never
                RDateQuarter.Visibility = BarItemVisibility.Never
                RDateYear.Visibility = BarItemVisibility.Never
                RDateDay_EditValueChanged(sender, Nothing)

            Case "RButWeek"
                currentModule.Period = 1 ' Week
                RDateDay.Visibility = BarItemVisibility.Never
                RDateFrom.Visibility = BarItemVisibility.Always
                RDateUntil.Visibility = BarItemVisibility.Always
                RDateMonth.Visibility = BarItemVisibility.Never
                RDateQuarter.Visibility = BarItemVisibility.Never
                RDateYear.Visibility = BarItemVisibility.Never

                ' DayOfWeek counts from Sunday = 0, so this turns it into days since Monday:
                ' Sunday becomes 6 and every other day drops by one. On a Wednesday (3) the value
                ' is 2, and DateFrom becomes the Monday two days earlier.
                Dim weekDay As Integer = GlobalCache.Today().DayOfWeek
                weekDay = IIf(weekDay = DayOfWeek.Sunday, 6, weekDay - 1)
                DateFrom = GlobalCache.Today().AddDays(-weekDay)
                ' Setting the editor raises RDateFrom_EditValueChanged, which sets DateUntil to
                ' Monday + 6 (Sunday). If the editor already holds that Monday, no event fires, so
                ' the handler is called directly.
                If Object.Equals(RDateFrom.EditValue, DateFrom) Then
                    RDateFrom_EditValueChanged(sender, Nothing)
                Else
                    RDateFrom.EditValue = DateFrom
                End If

            Case "RButMonth"
                currentModule.Period = 2 ' Month
                RDateDay.Visibility = BarItemVisibility.Never
                RDateFrom.Visibility = BarItemVisibility.Never
                RDateUntil.Visibility = BarItemVisibility.Never
                RDateMonth.Visibility = BarItemVisibility.Always
                RDateQuarter.Visibility = BarItemVisibility.Never
                RDateYear.Visibility = BarItemVisibility.Always
                ' Month mode reuses the year/month handler, which reads both the month and year
                ' editors.
                RDateYear_EditValueChanged(sender, Nothing)

            Case "RButQuarter"
                currentModule.Period = 3 ' Quarter
                RDateDay.Visibility = BarItemVisibility.Never
                RDateFrom.Visibility = BarItemVisibility.Never
                RDateUntil.Visibility = BarItemVisibility.Never
                RDateMonth.Visibility = BarItemVisibility.Never
                RDateQuarter.Visibility = BarItemVisibility.Always
                RDateYear.Visibility = BarItemVisibility.Always
                RDateQuarter_EditValueChanged(sender, Nothing)

            Case "RButYear"
                currentModule.Period = 4 ' Year
                RDateDay.Visibility = BarItemVisibility.Never
                RDateFrom.Visibility = BarItemVisibility.Never
                RDateUntil.Visibility = BarItemVisibility.Never
                RDateMonth.Visibility = BarItemVisibility.Never
                RDateQuarter.Visibility = BarItemVisibility.Never
                RDateYear.Visibility = BarItemVisibility.Always
                RDateYear_EditValueChanged(sender, Nothing)

            Case "RButInterval"
                currentModule.Period = 5 ' Interval
                RDateDay.Visibility = BarItemVisibility.Never
                RDateFrom.Visibility = BarItemVisibility.Always
                RDateUntil.Visibility = BarItemVisibility.Always
                RDateMonth.Visibility = BarItemVisibility.Never
                RDateQuarter.Visibility = BarItemVisibility.Never
                RDateYear.Visibility = BarItemVisibility.Never
                ' Interval mode starts from the until editor, so the from date is checked against
                ' the until date's year.
                RDateUntil_EditValueChanged(sender, Nothing)

        End Select


    End Sub
#End Region

    ''' <summary>
    ''' A single day is a range whose ends are equal.
    ''' </summary>
    Private Sub RDateDay_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RDateDay.EditValueChanged
        DateFrom = RDateDay.EditValue
        DateUntil = DateFrom
        currentModule.TimespanChanged()
    End Sub

    ''' <summary>
    ''' Shared by the month and year editors. The pressed period button picks the branch: year
    ''' covers 1 January to 31 December, and month runs from the 1st to the month's last day.
    ''' Quarter mode goes to the quarter handler so the chosen quarter is kept when only the year
    ''' changes. If no branch applies, the module is not notified.
    ''' </summary>
    Private Sub RDateYear_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RDateMonth.EditValueChanged, RDateYear.EditValueChanged
        DateFrom = RDateDay.EditValue
        DateUntil = DateFrom
        Dim Month As Integer = RDateMonth.EditValue
        Dim Year As Integer = RDateYear.EditValue
        If RButYear.Down Then
            DateFrom = New Date(Year, 1, 1)
            DateUntil = New Date(Year, 12, 31)
            currentModule.TimespanChanged()
        ElseIf RButMonth.Down Then
            DateFrom = New Date(Year, Month, 1)
            ' DaysInMonth handles leap years: for February 2024 it returns 29, so the range ends
            ' on 29 February.
            DateUntil = New Date(Year, Month, DateTime.DaysInMonth(Year, Month))
            currentModule.TimespanChanged()
        ElseIf RButQuarter.Down Then
            RDateQuarter_EditValueChanged(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Picks the quarter by finding Q1 to Q4 in the editor's text and pairs it with the year
    ''' editor. For Q2 and year 2024 the range is 01.04.2024 to 30.06.2024. If the text holds none
    ''' of these, the previous range is kept but the module is still notified. A null value does
    ''' nothing.
    ''' </summary>
    Private Sub RDateQuarter_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RDateQuarter.EditValueChanged
        If RDateQuarter.EditValue IsNot Nothing Then
            If RDateQuarter.EditValue.ToString.Contains("Q1") Then
                DateFrom = New Date(CInt(RDateYear.EditValue), 1, 1) : DateUntil = New Date(CInt(RDateYear.EditValue), 3, 31)

            ElseIf RDateQuarter.EditValue.ToString.Contains("Q2") Then
                DateFrom = New Date(CInt(RDateYear.EditValue), 4, 1) : DateUntil = New Date(CInt(RDateYear.EditValue), 6, 30)

            ElseIf RDateQuarter.EditValue.ToString.Contains("Q3") Then
                DateFrom = New Date(CInt(RDateYear.EditValue), 7, 1) : DateUntil = New Date(CInt(RDateYear.EditValue), 9, 30)

            ElseIf RDateQuarter.EditValue.ToString.Contains("Q4") Then
                DateFrom = New Date(CInt(RDateYear.EditValue), 10, 1) : DateUntil = New Date(CInt(RDateYear.EditValue), 12, 31)

            End If

            currentModule.TimespanChanged()
        End If
    End Sub

    ''' <summary>
    ''' Outside interval mode this is the week case: the end is fixed six days after the start, so
    ''' Monday the 3rd gives Sunday the 9th. In interval mode the end is kept unless it falls in
    ''' another year, in which case it is cut to 31 December of the start's year. For example, a
    ''' start of 20.12.2023 with an end of 05.01.2024 gives an end of 31.12.2023.
    ''' </summary>
    Private Sub RDateFrom_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RDateFrom.EditValueChanged
        DateFrom = RDateFrom.EditValue
        If currentModule.Period <> 5 Then
            DateUntil = DateFrom.AddDays(6) ' + 6
        Else
            If DateUntil.Year <> DateFrom.Year Then
                DateUntil = New Date(DateFrom.Year, 12, 31)
            End If
        End If

        ' The until editor is written only when its value differs. Writing it runs the until
        ' handler, which recomputes the start and notifies the module, so one edit can call
        ' TimespanChanged twice.
        If DateUntil <> RDateUntil.EditValue Then RDateUntil.EditValue = DateUntil
        currentModule.TimespanChanged()
    End Sub

    ''' <summary>
    ''' Mirrors the from handler. Outside interval mode the start is fixed six days before the end.
    ''' In interval mode, if the ends lie in different years and the start is earlier, the start
    ''' moves to 1 January of the end's year: a start of 20.12.2023 with an end of 05.01.2024 gives
    ''' 01.01.2024. A start later than the end is left unchanged.
    ''' </summary>
    Private Sub RDateUntil_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RDateUntil.EditValueChanged
        DateUntil = RDateUntil.EditValue
        If currentModule.Period <> 5 Then
            DateFrom = DateUntil.AddDays(-6)
        Else
            If DateUntil.Year <> DateFrom.Year Then
                If DateFrom < DateUntil Then DateFrom = New Date(DateUntil.Year, 1, 1)
            End If
        End If
        ' Keeps the from editor in step with the recomputed start.
        RDateFrom.EditValue = DateFrom
        currentModule.TimespanChanged()
    End Sub

    ''' <summary>
    ''' A module with its own print routine handles printing itself. Otherwise its printable control
    ''' goes through the shared link as landscape A4 and opens in a preview, and a module with no
    ''' printable control only gets a message.
    ''' </summary>
    Private Sub RButPrint_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RButPrint.ItemClick
        If currentModule.HasPrintMethod = True Then
            currentModule.Print()

        Else
            If IsNothing(currentModule.PrintableControl) Then
                MsgBox("Auf dieser Seite werden keine Druckdaten angeboten")

            Else
                Me.PrintableComponentLinkSalesStatistics.SetDataObject(currentModule.PrintableControl)
                Me.PrintableComponentLinkSalesStatistics.PaperKind = Drawing.Printing.PaperKind.A4
                Me.PrintableComponentLinkSalesStatistics.Landscape = True
                Me.PrintableComponentLinkSalesStatistics.CreateDocument()
                Me.PrintableComponentLinkSalesStatistics.ShowPreview()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Puts the page number, using a page-of-total format, at the right of the footer and the print
    ''' date and time at the left. The zero-width rectangle together with AutoWidth lets each entry
    ''' size itself to its text.
    ''' </summary>
    Private Sub PrintableComponentLinkSalesStatistics_CreateMarginalFooterArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs) Handles PrintableComponentLinkSalesStatistics.CreateMarginalFooterArea
        Dim strFooter As String = "Seite {0} von {1}"
        e.Graph.Font = New Font("Tahoma", 9, FontStyle.Regular)
        e.Graph.BackColor = Color.Transparent
        Dim rec As RectangleF = New RectangleF(0, 0, 0, e.Graph.Font.Height)
        Dim pageInfoBrick As DevExpress.XtraPrinting.PageInfoBrick = e.Graph.DrawPageInfo(DevExpress.XtraPrinting.PageInfo.NumberOfTotal, strFooter, Color.Black, rec, DevExpress.XtraPrinting.BorderSide.None)
        pageInfoBrick.Alignment = DevExpress.XtraPrinting.BrickAlignment.Far
        pageInfoBrick.AutoWidth = True

        pageInfoBrick = e.Graph.DrawPageInfo(DevExpress.XtraPrinting.PageInfo.DateTime, "", Color.Black, rec, DevExpress.XtraPrinting.BorderSide.None)
        pageInfoBrick.Alignment = DevExpress.XtraPrinting.BrickAlignment.Near
        pageInfoBrick.AutoWidth = True
    End Sub

    ''' <summary>
    ''' Writes a fixed title across the full page width in the top margin of every page.
    ''' </summary>
    Private Sub PrintableComponentLinkSalesStatistics_CreateMarginalHeaderArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs) Handles PrintableComponentLinkSalesStatistics.CreateMarginalHeaderArea
        e.Graph.Font = New Font("Tahoma", 9, FontStyle.Regular)
        e.Graph.BackColor = Color.Transparent
        Dim rec As RectangleF = New RectangleF(0, 0, e.Graph.ClientPageSize.Width, e.Graph.Font.Height)
        e.Graph.DrawString("Calrodex Report", Color.Black, rec, DevExpress.XtraPrinting.BorderSide.None)
    End Sub

    ''' <summary>
    ''' The title is the module's ReportHeader when that is not empty. Otherwise it is the module
    ''' name followed by the range, such as 01.04.2024 - 30.06.2024, or by a single date when both
    ''' ends are the same day.
    ''' </summary>
    Private Sub PrintableComponentLinkSalesStatistics_CreateReportHeaderArea(ByVal sender As Object, ByVal e As DevExpress.XtraPrinting.CreateAreaEventArgs) Handles PrintableComponentLinkSalesStatistics.CreateReportHeaderArea
        Dim st As String
        If DateFrom = DateUntil Then
            st = Format(DateFrom, "dd.MM.yyyy")
        Else
            st = Format(DateFrom, "dd.MM.yyyy") & " - " & Format(DateUntil, "dd.MM.yyyy")
        End If
        Dim _head As String = currentModule.ReportHeader
        If _head = "" Then
            _head = currentModule.ModuleName & " " & st
        End If

        e.Graph.StringFormat = New DevExpress.XtraPrinting.BrickStringFormat(StringAlignment.Center)
        e.Graph.Font = New Font("Tahoma", 14, FontStyle.Bold)
        Dim rec As RectangleF = New RectangleF(0, 0, e.Graph.ClientPageSize.Width, 50)
        e.Graph.DrawString(_head, Color.Maroon, rec, DevExpress.XtraPrinting.BorderSide.None)
    End Sub

    Private Sub RBarSendEMail_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarSendEMail.ItemClick
        currentModule.Mail()
    End Sub

#Region "Save file to disk"
    ''' <summary>
    ''' Export and mail buttons hand the work to the module rather than exporting here.
    ''' </summary>
    Private Sub RBarSaveAsPDF_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarSaveAsPDF.ItemClick
        currentModule.ExportPDF()
    End Sub

    ''' <summary>
    ''' Only the file part of the given name is offered as the suggested file name, and the dialog
    ''' opens in the common application data folder. After confirmation, the document is built from
    ''' the module's printable control with the same paper settings as printing and then written as
    ''' PDF. Cancelling the dialog does nothing.
    ''' </summary>
    Friend Sub DefaultExportPDF(ByVal _name As String)
        Dim fInfo As New FileInfo(_name)
        With MySaveFileDialog
            .DefaultExt = "pdf" : .InitialDirectory = CApplicationManager.CommonAppDataPath : .Filter = "PDF Dateien (*.pdf)|*.pdf" : .FileName = fInfo.Name : .FilterIndex = 1 : .RestoreDirectory = True
            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Dim fname As FileInfo = New FileInfo(.FileName)
                If Not .CheckPathExists Then Directory.CreateDirectory(fname.DirectoryName)
                PrintableComponentLinkSalesStatistics.SetDataObject(currentModule.PrintableControl)
                PrintableComponentLinkSalesStatistics.PaperKind = Drawing.Printing.PaperKind.A4
                PrintableComponentLinkSalesStatistics.Landscape = True
                PrintableComponentLinkSalesStatistics.CreateDocument()
                PrintableComponentLinkSalesStatistics.PrintingSystem.ExportToPdf(.FileName)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Works like the PDF export, but the dialog offers both Excel formats with the xlsx filter
    ''' preselected.
    ''' </summary>
    Public Sub DefaultExportExcel(ByVal _name As String)
        Dim fInfo As New FileInfo(_name)
        With MySaveFileDialog
            .DefaultExt = "xlsx" : .InitialDirectory = CApplicationManager.CommonAppDataPath : .Filter = "Excel 97-2003 Dateien (*.xls)|*.xls|Excel ab 2005 Dateien (*.xlsx)|*.xlsx" : .FileName = fInfo.Name : .FilterIndex = 2 : .RestoreDirectory = True
            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Dim fname As FileInfo = New FileInfo(.FileName)
                If Not .CheckPathExists Then Directory.CreateDirectory(fname.DirectoryName)
                PrintableComponentLinkSalesStatistics.SetDataObject(currentModule.PrintableControl)
                PrintableComponentLinkSalesStatistics.PaperKind = Drawing.Printing.PaperKind.A4
                PrintableComponentLinkSalesStatistics.Landscape = True
                PrintableComponentLinkSalesStatistics.CreateDocument()
                ' The format follows the chosen file's extension, not the selected filter. The
                ' comparison ignores case, and anything other than ".xls" is written as xlsx.
                If String.Equals(fname.Extension, ".xls", StringComparison.OrdinalIgnoreCase) Then
                    PrintableComponentLinkSalesStatistics.PrintingSystem.ExportToXls(.FileName)
                Else
                    PrintableComponentLinkSalesStatistics.PrintingSystem.ExportToXlsx(.FileName)
                End If
            End If
        End With
    End Sub
#End Region

    Private Sub RBarSaveAsXLS_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarSaveAsXLS.ItemClick
        currentModule.ExportExcel()
    End Sub
End Class
