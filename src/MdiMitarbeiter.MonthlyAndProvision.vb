Imports DevExpress.XtraCharts

Partial Public Class MdiMitarbeiter
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Implements INormModule

#Region "Monatsübersicht"
    ''' <summary>
    ''' Shows the stored monthly figures (table monat) of the current employee for the year.
    ''' </summary>
    Private Sub FillMonthlyTable(ByVal year As Integer)
        MonatTableAdapter.Fill(sms_pro_employeeDataSet.monat)
        MonatBindingSource.Filter = String.Format("mitarbeiter_id={0} AND jahr={1}", _currentEmployee.id, year)
        MonatBindingSource.Sort = "monat"
        data = sms_pro_employeeDataSet.monat
    End Sub

    ''' <summary>
    ''' One stacked bar per month: service and product turnover of the monthly figures.
    ''' </summary>
    Private Sub InitChart()
        MonthlyChart.Series.Clear()
        For Each f As String() In {New String() {"umsatz_serv_total", "Dienstleistungen"}, New String() {"umsatz_prod_total", "Produkte"}}
            Dim s As New Series()
            s.Name = f(1)
            s.ArgumentDataMember = "monat"
            s.ValueDataMembers.Add(f(0))
            s.View = New StackedBarSeriesView()
            MonthlyChart.Series.Add(s)
        Next
        MonthlyChart.DataSource = MonatBindingSource
    End Sub
#End Region

#Region "Provision"
    ''' <summary>
    ''' The commission tab enables its ribbon items. The commission tiers are shown only for an
    ''' employee with a commission model; the factor column belongs to model 1 (base salary plus
    ''' commission) only.
    ''' </summary>
    Private Sub displayProvisionGroups()
        Dim model As Integer = 0
        If dbProvisionsmodell.EditValue IsNot Nothing AndAlso Not IsDBNull(dbProvisionsmodell.EditValue) Then model = CInt(dbProvisionsmodell.EditValue)
        RibbonGroupEnable(RibGrpProvision, True)
        ProvisionGroup.Visible = model <> 0
        dbProvisionGrid.Visible = model <> 0
        If dbProvisionGridView.Columns("faktor_ab") IsNot Nothing Then dbProvisionGridView.Columns("faktor_ab").Visible = (model = CEmployeeData.ProvisionModelValue.BaseSaleryPlusProvision)
        SetMinProvision()
    End Sub

    ''' <summary>
    ''' The commission model stays locked while the employee has commission tiers.
    ''' </summary>
    Private Sub SetMinProvision()
        dbProvisionsmodell.Properties.ReadOnly = ProvisionBindingSource.Count > 0
    End Sub
#End Region

End Class
