' Drives the cash book view. Ribbon buttons pick a period type (day, week, month, quarter, year or
' free interval) and show the matching date editors, and each editor's change handler turns its
' value into the DateFrom/DateUntil range. Every handler ends in TimespanChanged, which refills
' the journal grid through FillGrid, either with per-account cumulated totals or with
' RetrieveData's rows. The cumulated path loads the field myJ for the selected cash account, folds
' incomes and expenses into one CJournalData per account and sets the opening and closing cash
' labels. Handlers call each other directly and through editor value changes, and the loadEvent
' and busyWithCalculate flags keep those chains from filling the grid during loading or while a
' fill is running.
Imports System.Data.Odbc
Imports System.IO
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraEditors

Partial Public Class MdiKassenbuch
    Inherits XtraForm
    Implements INormModule

    ''' <summary>
    ''' Filled into the kasse table of the data set in the Load handler, before any editor is
    ''' initialised.
    ''' </summary>
    Private WithEvents KasseTableAdapter As Global.calrodex.sms_pro_creditDataSetTableAdapters.kasseTableAdapter

    ''' <summary>
    ''' The setter drops the time, so the range starts at midnight; for example, 5 March 14:30 is
    ''' stored as 5 March 00:00:00.
    ''' </summary>
    Friend Property DateFrom As Date
        Get
            Return _fromDate
        End Get
        Set(value As Date)
            _fromDate = New Date(value.Date.Year, value.Date.Month, value.Date.Day)
        End Set
    End Property

    ''' <summary>
    ''' The setter stores 23:59:59 of the given day so that the range covers the whole last day; for
    ''' example, 31 March 08:00 is stored as 31 March 23:59:59.
    ''' </summary>
    Friend Property DateUntil As Date
        Get
            Return _untilDate
        End Get
        Set(value As Date)
            _untilDate = New Date(value.Date.Year, value.Date.Month, value.Date.Day, 23, 59, 59)
        End Set
    End Property
    ''' <summary>
    ''' The start and end handlers use this to choose between a fixed seven-day window and a free
    ''' interval.
    ''' </summary>
    Friend Property Period As CStatisticPeriod

    ''' <summary>
    ''' Cache for officeVersion; 0 means the profile has not been read yet.
    ''' </summary>
    Private ov As Integer = 0
    ''' <summary>
    ''' Reads ExcelExportFormat from the system profile on first use and keeps 2000 when the profile
    ''' returns Nothing; Load hands the value to the journal grid.
    ''' </summary>
    Friend ReadOnly Property officeVersion As Integer
        Get
            If ov = 0 Then
                ov = 2000
                Dim temp As Object = CConfiguration.SysGetProfile("ExcelExportFormat", "")
                If temp IsNot Nothing Then
                    ov = CType(temp, Integer)
                End If
            End If
            Return ov
        End Get
    End Property
    ''' <summary>
    ''' Only 97 gives the xls extension; 2000 and every other value give xlsx.
    ''' </summary>
    Friend ReadOnly Property officeFileExt As String
        Get
            If officeVersion = 97 Then
                Return "xls"
            Else
                Return "xlsx"
            End If
        End Get
    End Property

    ''' <summary>
    ''' Returns Nothing when the journal access check gives neither a positive value nor -111, so
    ''' callers must test the result before showing it.
    ''' </summary>
    Public Shared Function Open(ByVal parent As Form) As INormModule
        Dim theResult As MdiKassenbuch = Nothing
        Dim myAccess As Integer = CUser.Create().CheckModulAccess("journal")
        If myAccess > 0 Or myAccess = -111 Then
            theResult = New MdiKassenbuch()
            theResult.MdiParent = parent
            theResult.WindowState = FormWindowState.Maximized
        End If
        Return theResult
    End Function

    ''' <summary>
    ''' Builds the SKR account logic from the current cash account's account frame and creates the
    ''' CJournalList that RetrieveCumulativeData fills later.
    ''' </summary>
    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Dim myCashAccount As CCashAccountData = CCashAccount.CurrentCashAccount
        skr = New CSkrBusinessLogic(myCashAccount.accountFrame)
        myJ = New CJournalList()
    End Sub

    ''' <summary>
    ''' While loadEvent is True, the EditValueChanged handlers raised by the editor assignments
    ''' below only update the dates, so the grid is filled once, by the final TimespanChanged.
    ''' </summary>
    Private Sub MdiKassenbuch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.KasseTableAdapter.Fill(Me.Sms_pro_creditDataSet.kasse)
        loadEvent = True
        ' These assignments bypass the property setters, so both fields hold the same instant
        ' until a handler reassigns them.
        _fromDate = GlobalCache.Today
        _untilDate = _fromDate
        Dim theBillingWeek As DateTime
        Dim today As DateTime = GlobalCache.Today
        ' Gives Monday of the current week from the system date's DayOfWeek: a Wednesday (3) moves
        ' back two days, and a Sunday (0) moves forward one day to the following Monday.
        theBillingWeek = today.AddDays(-DateTime.Today.DayOfWeek + 1)

        RDateFrom.EditValue = theBillingWeek
        RDateYear.EditValue = System.DateTime.Today.Year
        RDateDay.EditValue = System.DateTime.Today.Date

        RDateMonth.EditValue = System.DateTime.Today.Month
        Me.RDateDay.Visibility = BarItemVisibility.Always
        Me.RDateFrom.Visibility = BarItemVisibility.Never
        Me.RDateUntil.Visibility = BarItemVisibility.Never
        Me.RDateMonth.Visibility = BarItemVisibility.Never
        Me.RDateQuarter.Visibility = BarItemVisibility.Never
        Me.RDateYear.Visibility = BarItemVisibility.Never
        Period = CStatisticPeriod.day
        ' The grid helper has to exist before loadEvent is cleared, because the first refresh uses
        ' it.
        myJournalGrid = New CJournalPositions(Me.JournalGrid, officeVersion)
        ' Selects the first cash account; its EditValue is the account id passed to the journal
        ' retrieval.
        Me.dbCashAccount.ItemIndex = 0
        loadEvent = False
        myJournalGrid.Cumulated = False
        TimespanChanged()
    End Sub

    ''' <summary>
    ''' Single refresh point for all date handlers; it does nothing while Load is still assigning
    ''' editor values.
    ''' </summary>
    Public Sub TimespanChanged()
        If Not loadEvent Then
            FillGrid()
        End If
    End Sub

    ''' <summary>
    ''' busyWithCalculate stops a refresh that starts while another fill is running from clearing
    ''' the grid partway through.
    ''' </summary>
    Private Sub FillGrid()
        If Not busyWithCalculate Then
            busyWithCalculate = True
            myJournalGrid.RemoveAll()
            myJournalGrid.ClearGrid()
            ' This local list hides the form field of the same name, so the CJournalList field
            ' used by RetrieveCumulativeData is not touched here.
            Dim myJ As List(Of CJournalData) = Nothing
            If RButCumulated.Down Then
                myJ = RetrieveCumulativeData(DateFrom, DateUntil)
            Else
                myJ = RetrieveData(DateFrom, DateUntil)
            End If
            myJournalGrid.FillData(myJ)
            If Not myJ Is Nothing Then
                myJ.Clear()
            End If
            busyWithCalculate = False
        End If
    End Sub

    ''' <summary>
    ''' Outside interval mode the end follows the start as a seven-day window; for example, Monday
    ''' the 3rd gives Sunday the 9th at 23:59:59.
    ''' </summary>
    Private Sub RDateFrom_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RDateFrom.EditValueChanged
        DateFrom = CDate(RDateFrom.EditValue)
        If Period <> CStatisticPeriod.interval Then
            DateUntil = DateFrom.AddDays(6)
        Else
            ' In interval mode the range stays within the start's calendar year: a start of 1 Nov
            ' 2023 with an end of 15 Feb 2024 clamps the end to 31 Dec 2023.
            If DateUntil.Year <> DateFrom.Year Then
                DateUntil = New Date(DateFrom.Year, 12, 31)
            End If
        End If
        ' When the end value changes, the assignment raises RDateUntil_EditValueChanged, which
        ' recomputes the start and refreshes before this handler refreshes again.
        If DateUntil <> RDateUntil.EditValue Then
            RDateUntil.EditValue = DateUntil
        End If
        TimespanChanged()
    End Sub

    ''' <summary>
    ''' Outside interval mode the start is six days before the end, and the setter drops the time,
    ''' so an end on Sunday the 9th gives Monday the 3rd at 00:00.
    ''' </summary>
    Private Sub RDateUntil_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RDateUntil.EditValueChanged
        DateUntil = CDate(RDateUntil.EditValue)
        If Period <> CStatisticPeriod.interval Then
            DateFrom = DateUntil.AddDays(-6)
        Else
            ' An interval that runs into a later year is cut at the front: 20 Dec 2023 to 5 Jan
            ' 2024 becomes 1 Jan to 5 Jan 2024; a start later than the end is left unchanged.
            If DateUntil.Year <> DateFrom.Year Then
                If DateFrom < DateUntil Then
                    DateFrom = New Date(DateUntil.Year, 1, 1)
                End If
            End If
        End If
        RDateFrom.EditValue = DateFrom
        TimespanChanged()
    End Sub
    ''' <summary>
    ''' Dispatches on the item's Name, so a button renamed in the designer would only hide the start
    ''' editor when clicked.
    ''' </summary>
    Private Sub RButTimespan_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles RButMonth.ItemClick,
        RButWeek.ItemClick, RButDay.ItemClick, RButQuarter.ItemClick, RButYear.ItemClick, RButInterval.ItemClick

        RDateFrom.Visibility = BarItemVisibility.Never
        Dim sndr As DevExpress.XtraBars.Ribbon.RibbonBarManager = CType(sender, DevExpress.XtraBars.Ribbon.RibbonBarManager)
        Dim theItem As BarItem = e.Item
        ' Each case sets Period, shows the editors for that period and then calls the matching
        ' handler directly, because changing the period changes no editor value and so would
        ' neither recompute the range nor refresh.
        Select Case theItem.Name
            Case "RButDay"
                Period = CStatisticPeriod.day
                Me.RDateDay.Visibility = BarItemVisibility.Always
                Me.RDateFrom.Visibility = BarItemVisibility.Never
                Me.RDateUntil.Visibility = BarItemVisibility.Never
                Me.RDateMonth.Visibility = BarItemVisibility.Never
                Me.RDateQuarter.Visibility = BarItemVisibility.Never
                Me.RDateYear.Visibility = BarItemVisibility.Never
                RDateDay_EditValueChanged(sender, Nothing)
            Case "RButWeek"
                Period = CStatisticPeriod.week
                Me.RDateDay.Visibility = BarItemVisibility.Never
                Me.RDateFrom.Visibility = BarItemVisibility.Always
                Me.RDateUntil.Visibility = BarItemVisibility.Always
                Me.RDateMonth.Visibility = BarItemVisibility.Never
                Me.RDateQuarter.Visibility = BarItemVisibility.Never
                Me.RDateYear.Visibility = BarItemVisibility.Never
                RDateFrom_EditValueChanged(sender, Nothing)
            Case "RButMonth"
                Period = CStatisticPeriod.month
                Me.RDateDay.Visibility = BarItemVisibility.Never
                Me.RDateFrom.Visibility = BarItemVisibility.Never
                Me.RDateUntil.Visibility = BarItemVisibility.Never
                Me.RDateMonth.Visibility = BarItemVisibility.Always
                Me.RDateQuarter.Visibility = BarItemVisibility.Never
                Me.RDateYear.Visibility = BarItemVisibility.Always
                ' Month and year both go through RDateYear_EditValueChanged, which picks the range
                ' from the Down state of RButYear and RButMonth.
                RDateYear_EditValueChanged(sender, Nothing)
            Case "RButQuarter"
                Period = CStatisticPeriod.quarter
                Me.RDateDay.Visibility = BarItemVisibility.Never
                Me.RDateFrom.Visibility = BarItemVisibility.Never
                Me.RDateUntil.Visibility = BarItemVisibility.Never
                Me.RDateMonth.Visibility = BarItemVisibility.Never
                Me.RDateQuarter.Visibility = BarItemVisibility.Always
                Me.RDateYear.Visibility = BarItemVisibility.Always
                RDateQuarter_EditValueChanged(sender, Nothing)
            Case "RButYear"
                Period = CStatisticPeriod.year
                Me.RDateDay.Visibility = BarItemVisibility.Never
                Me.RDateFrom.Visibility = BarItemVisibility.Never
                Me.RDateUntil.Visibility = BarItemVisibility.Never
                Me.RDateMonth.Visibility = BarItemVisibility.Never
                Me.RDateQuarter.Visibility = BarItemVisibility.Never
                Me.RDateYear.Visibility = BarItemVisibility.Always
                RDateYear_EditValueChanged(sender, Nothing)
            Case "RButInterval"
                Period = CStatisticPeriod.interval
                Me.RDateDay.Visibility = BarItemVisibility.Never
                Me.RDateFrom.Visibility = BarItemVisibility.Always
                Me.RDateUntil.Visibility = BarItemVisibility.Always
                Me.RDateMonth.Visibility = BarItemVisibility.Never
                Me.RDateQuarter.Visibility = BarItemVisibility.Never
                Me.RDateYear.Visibility = BarItemVisibility.Never
                RDateFrom_EditValueChanged(sender, Nothing)
        End Select
    End Sub

    ''' <summary>
    ''' Through the setters this covers the chosen day from 00:00:00 to 23:59:59.
    ''' </summary>
    Private Sub RDateDay_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RDateDay.EditValueChanged
        DateFrom = CDate(RDateDay.EditValue)
        DateUntil = DateFrom
        TimespanChanged()
    End Sub

    ''' <summary>
    ''' Shared by the year and month editors. The range first falls back to the selected day, and a
    ''' refresh happens only when the year, month or quarter button is down, so in other modes a
    ''' year or month edit changes nothing on screen.
    ''' </summary>
    Private Sub RDateYear_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RDateYear.EditValueChanged, RDateMonth.EditValueChanged
        DateFrom = CDate(RDateDay.EditValue)
        DateUntil = DateFrom
        Dim theMonth As Integer = CInt(RDateMonth.EditValue)
        Dim theYear As Integer = CInt(RDateYear.EditValue)

        If RButYear.Down Then
            DateFrom = New Date(theYear, 1, 1)
            DateUntil = New Date(theYear, 12, 31)
            TimespanChanged()
        Else
            If RButMonth.Down Then
                DateFrom = New Date(theYear, theMonth, 1)
                ' DaysInMonth gives the last day; for example, year 2024 and month 2 give 1 to 29
                ' February.
                DateUntil = New Date(theYear, theMonth, DateTime.DaysInMonth(theYear, theMonth))
                TimespanChanged()
            Else
                If RButQuarter.Down Then
                    ' The quarter handler reads the year editor itself, so changing the year in
                    ' quarter mode moves the selected quarter into the new year.
                    RDateQuarter_EditValueChanged(sender, e)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Looks for Q1 to Q4 anywhere in the editor text and builds that quarter in the year editor's
    ''' year; for example, Q3 2024 gives 1 July to 30 September. Text without any of them keeps the
    ''' old range but still refreshes, and an empty value does nothing.
    ''' </summary>
    Private Sub RDateQuarter_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RDateQuarter.EditValueChanged
        If Not (RDateQuarter.EditValue Is Nothing) Then
            If RDateQuarter.EditValue.ToString.Contains("Q1") Then
                DateFrom = New Date(CInt(RDateYear.EditValue), 1, 1)
                DateUntil = New Date(CInt(RDateYear.EditValue), 3, 31)
            ElseIf RDateQuarter.EditValue.ToString.Contains("Q2") Then
                DateFrom = New Date(CInt(RDateYear.EditValue), 4, 1)
                DateUntil = New Date(CInt(RDateYear.EditValue), 6, 30)
            ElseIf RDateQuarter.EditValue.ToString.Contains("Q3") Then
                DateFrom = New Date(CInt(RDateYear.EditValue), 7, 1)
                DateUntil = New Date(CInt(RDateYear.EditValue), 9, 30)
            ElseIf RDateQuarter.EditValue.ToString.Contains("Q4") Then
                DateFrom = New Date(CInt(RDateYear.EditValue), 10, 1)
                DateUntil = New Date(CInt(RDateYear.EditValue), 12, 31)
            End If
            TimespanChanged()
        End If
    End Sub

    ''' <summary>
    ''' Sets the headline and date labels, loads the field myJ for the cash account chosen in
    ''' dbCashAccount and returns the aggregated rows sorted by contra account.
    ''' </summary>
    Private Function RetrieveCumulativeData(ByVal start As DateTime, ByVal ende As DateTime) As List(Of CJournalData)
        labelHeadline.Text = "Einnahmen/Ausgaben - Kumuliert (aufaddiert)"
        ' When set through their properties, DateFrom is midnight and DateUntil is 23:59:59, so a
        ' single date appears only when Load has set both fields to the same instant; otherwise a
        ' one-day period shows the same date twice.
        If start = ende Then
            labelTimespan.Text = Format(start, "d.MM.yyyy")
        Else
            labelTimespan.Text = String.Format("{0} - {1}", Format(start, "d.MM.yyyy"), Format(ende, "d.MM.yyyy"))
        End If

        CGlobalProgressBar.comment("Datenermittlung...")
        myJ.RetrieveData(start, ende, CInt(dbCashAccount.EditValue))
        Dim ergListe = PrepareCumulativeData(start, ende)
        CGlobalProgressBar.comment("")
        CGlobalProgressBar.HideProgress()
        Return ergListe.OrderBy(Function(j) j.contraAccount).ToList()
    End Function

    ''' <summary>
    ''' Folds the loaded incomes and expenses into one CJournalData per account, keyed by account
    ''' number in the dictionary, and writes the opening and closing cash labels. Income rows grow
    ''' positive and expense rows grow negative.
    ''' </summary>
    Private Function PrepareCumulativeData(ByVal start As DateTime, ByVal ende As DateTime) As List(Of CJournalData)
        Dim theResult As New List(Of CJournalData)
        Dim my As New Dictionary(Of String, CJournalData)
        Dim einnahmenKonto As String = CSkrBusinessLogic.theSkrAccountByFunction(ESkrFunction.CashIncomeVATFull)
        Dim ausgleichsKonto As String = CSkrBusinessLogic.theSkrAccountByFunction(ESkrFunction.CompensationBookingCC)
        Dim theDefaultVAT As CVatData = CVatData.retrieveDefaultVAT()

        Dim thejdE As CJournalData = Nothing
        Dim thejdA As CJournalData
        Dim ausgabenKonto As String = ""
        Try
            ' When no journal is loaded or it is empty, the result stays empty and the cash labels
            ' keep their previous values.
            If Not (myJ Is Nothing) AndAlso Not myJ.empty Then
                Dim expense As CExpenseData = Nothing
                Dim eps As List(Of CExpensePositionData) = Nothing
                Dim ep As CExpensePositionData = Nothing
                Dim exCount As Integer = If(myJ.expenses Is Nothing, 0, myJ.expenses.Count)
                Dim ic As CIncomeValue
                Dim ips As List(Of CDbSessionObject) = Nothing
                Dim ip As CIncomePositionValue = Nothing
                Dim incCount As Integer = If(myJ.incomes Is Nothing, 0, myJ.incomes.Count)
                CGlobalProgressBar.comment("Datenaufbereitung...")
                CGlobalProgressBar.Init(exCount + incCount, "")

                Dim tageskasseStart As Date = start
                ' The opening balance is the closing sum of the loaded cash data when the range
                ' starts after its billing date, and its opening sum otherwise.
                Dim kasseAnfang As Decimal = If(start > myJ.cashData.billingDate, myJ.cashData.sumClose, myJ.cashData.sumOpen)
                labelKasseStart.EditValue = kasseAnfang
                Dim jdStart As New CJournalData()
                With jdStart
                    .invoiceDate = start
                    .cash = myJ.cashData.sumOpen
                    .desciption = "Startbestand"
                    .incomeExpenseFlag = "-"
                End With

                If Not myJ.incomes Is Nothing Then
                    For Each ic In myJ.incomes
                        CGlobalProgressBar.IncreaseProgress()
                        If Not ic.storno Then
                            ' For card sales with a negative cash part, that negative amount goes
                            ' onto the compensation account's expense row.
                            If ic.byEC > 0 And ic.byCash < 0 Then ' Ausbuchung von Barausgaben (wurden am gleichen Tag umgebucht)
                                If my.Count > 0 AndAlso my.ContainsKey(ausgleichsKonto) Then
                                    thejdA = my(ausgleichsKonto)
                                Else
                                    thejdA = CJournalData.CreateExpense(ausgleichsKonto, skr.getAccountName(ausgleichsKonto), ic.IncomeDate)
                                    my.Add(ausgleichsKonto, thejdA)
                                End If
                                thejdA.value += ic.byCash
                            End If
                            ' Sales paid partly by card and partly in cash are collected only on
                            ' the full-VAT cash income account; the row is named after the account
                            ' of the position that created it, and its VAT comes from the default
                            ' rate applied to the cash amount.
                            If ic.byCash > 0 AndAlso ic.byEC > 0 Then ' aus Kompatibilitätsgründen (10.11.2017) nur wenn bar Zahlung erfolgt ist, oder bei neuen Verkäufen alle Buchungen
                                ips = ic.positionList()
                                If Not ips Is Nothing Then
                                    For Each ip In ips
                                        If my.Count > 0 AndAlso my.ContainsKey(einnahmenKonto) Then
                                            thejdE = my(einnahmenKonto)
                                        Else
                                            thejdE = CJournalData.CreateIncome(einnahmenKonto, skr.getAccountName(ip.Account), ic.IncomeDate)
                                            my.Add(einnahmenKonto, thejdE)
                                        End If
                                        thejdE.value += Math.Round(ic.byCash, 2)
                                        thejdE.AddVat(ip.Vat, CVatData.calcVat(theDefaultVAT.vatValue, ic.byCash))
                                    Next
                                End If
                            ElseIf ic.byEC = 0 Then ' Verkauf über Barkasse
                                ' Pure cash sales are booked per position account, using each
                                ' position's own sum and VAT rate; sales with a zero cash amount
                                ' add nothing.
                                ips = ic.positionList()
                                If Not ips Is Nothing Then
                                    If ic.byCash <> 0 Then
                                        For Each ip In ips
                                            ' A position without an account is given the full-VAT
                                            ' cash income account, and the position object keeps
                                            ' it, so it joins that account's row.
                                            If ip.Account = "" Then ip.Account = CSkrBusinessLogic.theSkrAccountByFunction(ESkrFunction.CashIncomeVATFull)
                                            If my.Count > 0 AndAlso my.ContainsKey(ip.Account) Then
                                                thejdE = my(ip.Account)
                                            Else
                                                thejdE = CJournalData.CreateIncome(ip.Account, skr.getAccountName(ip.Account), ic.IncomeDate)
                                                my.Add(ip.Account, thejdE)
                                            End If
                                            thejdE.value += Math.Round(ip.Sum, 2)
                                            thejdE.AddVat(ip.Vat, CVatData.calcVat(ip.Vat, ip.Sum))
                                        Next
                                    End If
                                End If
                            End If
                        End If
                    Next
                End If
                thejdE = Nothing
                ausgabenKonto = ""
                If Not myJ.expenses Is Nothing Then
                    For Each expense In myJ.expenses
                        CGlobalProgressBar.IncreaseProgress()
                        If Not expense.storno Then
                            eps = expense.positionList
                            ' Cancelled expenses and expenses whose total is zero are skipped.
                            If Not (eps Is Nothing) AndAlso expense.sum <> 0 Then
                                For Each ep In eps
                                    CGlobalProgressBar.IncreaseProgress()
                                    ' A position without a contra account defaults to the main
                                    ' cash account, and the position keeps that account
                                    ' afterwards.
                                    If ep.contraAccount = "" Then ep.contraAccount = CSkrBusinessLogic.theSkrAccountByFunction(ESkrFunction.MainCash)
                                    If my.Count > 0 AndAlso my.ContainsKey(ep.contraAccount) Then
                                        thejdE = my(ep.contraAccount)
                                    Else
                                        thejdE = CJournalData.CreateExpense(ep.contraAccount, skr.getAccountName(ep.contraAccount), expense.expenseDate.Date)
                                        my.Add(ep.contraAccount, thejdE)
                                    End If
                                    ' Expenses are subtracted: a 20.00 position lowers its
                                    ' account's row by 20.00, and its VAT is computed from -20.00.
                                    thejdE.value -= Math.Round(ep.value, 2)
                                    thejdE.AddVat(ep.vat, CVatData.calcVat(ep.vat, -ep.value))
                                Next
                            End If
                        End If
                    Next
                End If
                ' The closing balance is the opening balance plus all row values; for example, an
                ' opening of 100 with income rows of 250 and expense rows of -80 gives 270.
                Dim kasseEnde As Decimal = kasseAnfang
                Dim jd As CJournalData
                For Each jd In my.Values
                    kasseEnde += jd.value
                    theResult.Add(jd)
                Next
                my.Clear()
                labelKasseEnde.EditValue = kasseEnde
            End If
        Catch ex As Exception

        End Try
        ' Rows move into the result only in the final loop, so an exception raised before that
        ' loop returns an empty list.
        Return theResult
    End Function

End Class
