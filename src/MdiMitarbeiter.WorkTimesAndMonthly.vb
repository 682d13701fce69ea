Partial Public Class MdiMitarbeiter
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Implements INormModule

#Region "Arbeitszeit"

    Private Sub CopyEvenToOdd_Click(sender As System.Object, e As System.EventArgs) Handles CopyEvenToOdd.Click
        CopyWorkWeek(KW.even, KW.odd)
    End Sub

    Private Sub CopyOddToEven_Click(sender As System.Object, e As System.EventArgs) Handles CopyOddToEven.Click
        CopyWorkWeek(KW.odd, KW.even)
    End Sub

    ''' <summary>
    ''' Copies the working days of the current employee from one week parity onto the other; saved with
    ''' the employee (RBarSave).
    ''' </summary>
    Private Sub CopyWorkWeek(ByVal fromWeek As KW, ByVal toWeek As KW)
        ' Without a stored employee (id 0 or less) there are no rows to copy from, so the method
        ' stops before touching the table.
        If _currentEmployee.id <= 0 Then Exit Sub
        ' Closing the editor and updating the current row commits a pending grid edit to the
        ' table, so Select below sees the value still being typed.
        dbArbeitszeitView.CloseEditor()
        dbArbeitszeitView.UpdateCurrentRow()

        Dim t As DataTable = sms_pro_employeeDataSet.arbeitstag
        ' Each source row is matched to the target row with the same weekday, and WorkdayRow adds
        ' that row when it is missing. Only the listed fields are copied, so the target keeps its
        ' own employee, parity and weekday. Target weekdays with no source row stay as they were.
        For Each src As DataRow In t.Select(String.Format("mitarbeiterId={0} AND evenodd={1}", _currentEmployee.id, CByte(fromWeek)))
            Dim r As DataRow = WorkdayRow(toWeek, CInt(src("wochentag")))
            For Each c As String In {"von", "bis", "pause_von", "pause_bis", "stunden", "arbeitstag", "bemerkung"}
                r(c) = src(c)
            Next
        Next
        ' The copy only changes the in-memory table; the flag marks the employee for saving.
        changedEmployee = True
    End Sub

    ''' <summary>
    ''' The row of the current employee for that week parity and weekday; added when there is none.
    ''' </summary>
    Private Function WorkdayRow(ByVal week As KW, ByVal weekDay As Integer) As DataRow
        Dim t As DataTable = sms_pro_employeeDataSet.arbeitstag
        ' When several rows match, the first is used and any others are left alone.
        Dim found() As DataRow = t.Select(String.Format("mitarbeiterId={0} AND evenodd={1} AND wochentag={2}", _currentEmployee.id, CByte(week), weekDay))
        If found.Length > 0 Then Return found(0)
        Dim r As DataRow = t.NewRow()
        r("mitarbeiterId") = _currentEmployee.id
        r("evenodd") = CByte(week)
        r("wochentag") = weekDay
        ' A new row starts as a non-working day, and the caller then fills in the values it needs.
        r("arbeitstag") = False
        t.Rows.Add(r)
        Return r
    End Function

    Private Sub OpenWorktimeAssistent_Click(sender As System.Object, e As System.EventArgs) Handles OpenWorktimeAssistent.Click
        If _currentEmployee.id <= 0 Then Exit Sub
        ' Unlike CopyWorkWeek, only the editor is closed here before the dialog opens.
        dbArbeitszeitView.CloseEditor()
        Using dlg As New DlgWorkdayAssistent(_currentEmployee.id)
            If dlg.ShowDialog() = DialogResult.OK Then
                For Each wt As CWorkTimeData In dlg.WorkTime
                    ' The assistant's parity value is cast to KW, so it must hold one of that
                    ' enum's values.
                    Dim r As DataRow = WorkdayRow(CType(wt.evenOdd, KW), wt.weekDay)
                    r("arbeitstag") = wt.isWorkDay
                    ' On a non-working day the four times are set to DBNull so the grid shows them
                    ' empty, while hours are still taken from the assistant as given.
                    r("von") = If(wt.isWorkDay, CObj(wt.from), DBNull.Value)
                    r("bis") = If(wt.isWorkDay, CObj(wt.until), DBNull.Value)
                    r("pause_von") = If(wt.isWorkDay, CObj(wt.pauseFrom), DBNull.Value)
                    r("pause_bis") = If(wt.isWorkDay, CObj(wt.pauseUntil), DBNull.Value)
                    r("stunden") = wt.hours
                Next
                changedEmployee = True
            End If
        End Using
    End Sub

    ''' <summary>
    ''' A changed time recomputes the hours of that day; every change marks the employee as changed.
    ''' </summary>
    Private Sub dbArbeitszeitView_CellValueChanged(sender As System.Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles dbArbeitszeitView.CellValueChanged
        ' Only the four time columns recompute the hours. A change to any other column, stunden
        ' included, just marks the employee as changed, so writing stunden below cannot start
        ' another recompute.
        Select Case e.Column.FieldName
            Case "von", "bis", "pause_von", "pause_bis"
                Dim wt As New CWorkTimeData
                ' An empty cell reaches HoursPerDay as Date.MinValue; how that counts is up to
                ' HoursPerDay.
                wt.from = CellDate(e.RowHandle, "von")
                wt.until = CellDate(e.RowHandle, "bis")
                wt.pauseFrom = CellDate(e.RowHandle, "pause_von")
                wt.pauseUntil = CellDate(e.RowHandle, "pause_bis")
                dbArbeitszeitView.SetRowCellValue(e.RowHandle, "stunden", wt.HoursPerDay())
        End Select
        ' While openingForm is set, values loaded into the grid do not mark the employee as
        ' changed.
        If Not openingForm Then changedEmployee = True
    End Sub

    Private Function CellDate(ByVal rowHandle As Integer, ByVal field As String) As Date
        Dim v As Object = dbArbeitszeitView.GetRowCellValue(rowHandle, field)
        ' A missing value or DBNull both give Date.MinValue instead of raising an error from
        ' CDate.
        If v Is Nothing OrElse IsDBNull(v) Then Return Date.MinValue
        Return CDate(v)
    End Function

#End Region

#Region "Monatsübersicht"

    Private Sub UmsatzJahr_ValueChanged(sender As System.Object, e As System.EventArgs) Handles UmsatzJahr.ValueChanged
        ' The monthly figures are rebuilt only while their tab is the selected one.
        If MATab.SelectedTabPage Is MATabMonthly Then
            FillMonthlyTable(Convert.ToInt32(UmsatzJahr.Value))
            ' The chart is rebuilt after the table, so it draws the year just loaded.
            InitChart()
        End If
    End Sub

    Private Sub ComboPalette_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboPalette.SelectedIndexChanged
        ' Nothing is applied or stored when there is no selection or the form has no handle yet,
        ' so filling the combo during setup does not overwrite the profile.
        If ComboPalette.SelectedIndex < 0 OrElse Not IsHandleCreated Then Exit Sub
        setPalette(ComboPalette.Text)
        CConfiguration.SysSetProfile("Employee Chart Palette", ComboPalette.EditValue)
    End Sub

    ''' <summary>
    ''' Chart (1), list (2) or both (3); the choice is kept in the profile read by TabChanged.
    ''' </summary>
    Private Sub viewChart_Click(sender As System.Object, e As System.EventArgs) Handles viewChart.Click, viewList.Click, viewBoth.Click
        ' Any sender other than viewChart or viewList, which here is viewBoth, keeps 3.
        Dim visibility As Integer = 3
        If sender Is viewChart Then
            visibility = 1
        ElseIf sender Is viewList Then
            visibility = 2
        End If
        setChartVisiblility(visibility)
        CConfiguration.SysSetProfile("Employee Chart Visibility", visibility)
    End Sub

    ''' <summary>
    ''' Monthly salary report of the employees for a month of the turnover year.
    ''' </summary>
    Private Sub RBarMonthly_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles RBarMonthly.ItemClick
        Dim month As Integer
        Using dlg As New DlgReadInteger("Monat der Gehaltsübersicht (1-12)")
            ' Cancelling the dialog produces no report.
            If dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
            month = dlg.Value
        End Using
        ' The Date constructor below would throw for a month outside 1 to 12, so such input is
        ' rejected first.
        If month < 1 OrElse month > 12 Then
            MsgBox("Bitte einen Monat von 1 bis 12 angeben.",, "Fehlende Eingabe")
            Exit Sub
        End If

        Dim first As New Date(Convert.ToInt32(UmsatzJahr.Value), month, 1)
        Dim rep As New RepMonthlyEmployee()
        rep.Parameters("ParYear").Value = first.Year
        rep.Parameters("ParMonth").Value = month
        rep.Parameters("ParFirst").Value = first
        ' Going to the first of the next month and back one day gives the month's last day. For
        ' month 4, that is the 30th.
        rep.Parameters("ParLast").Value = first.AddMonths(1).AddDays(-1)
        rep.CreateDocument()
        rep.ShowPreview()
    End Sub

#End Region

#Region "Provision"

    ''' <summary>
    ''' Commission of a tier when its threshold is reached (unbound column colpayedprovision).
    ''' </summary>
    Private Sub dbProvisionGridView_CustomUnboundColumnData(sender As System.Object, e As DevExpress.XtraGrid.Views.Base.CustomColumnDataEventArgs) Handles dbProvisionGridView.CustomUnboundColumnData
        ' Only reads for colpayedprovision are answered, and other unbound columns keep their own
        ' values.
        If e.IsGetData AndAlso e.Column Is colpayedprovision Then
            Dim row As DataRowView = TryCast(e.Row, DataRowView)
            ' A missing row, or a tier lacking its threshold or rate, shows 0.
            If row Is Nothing OrElse IsDBNull(row("absolut_ab")) OrElse IsDBNull(row("provision_prozent")) Then
                e.Value = 0D
            Else
                ' The commission is taken on the threshold itself. For example, 5000 at 3 percent
                ' gives 150.
                e.Value = CDec(row("absolut_ab")) * CDec(row("provision_prozent")) / 100D
            End If
        End If
    End Sub

#End Region

End Class
