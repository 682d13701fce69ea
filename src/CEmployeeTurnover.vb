''' <summary>
''' Gathers one employee's turnover figures for a date interval and passes them to the plugin
''' interface. Evaluation takes the employee's names from a CEmployeeData. Then, between Begin and
''' Finish on the session shared through CIncomeValue, it queries counts and sales for all customers
''' and for new, chance and regular customers, plus coupon and discount income. RetrieveData runs
''' Evaluation for the dateFrom and dateUntil held by the object. CloneAsReportData then copies the
''' collected values, including the four CEvalData groups via AssignEvalData, into a
''' SalonpilotPluginInterface.CEmployeeReportData.
''' </summary>
Public Class CEmployeeTurnover
    Inherits CGenericReportData

    Public employeeID As Integer
    Public employeeFamilyName As String
    Public employeeFirstName As String
    Public employeeAlias As String

    Public coupon As Decimal
    Public discount As Decimal

    Public customerNew As New CEvalData
    Public customerChance As New CEvalData
    Public customerRegular As New CEvalData
    Public customerTotal As New CEvalData

    ''' <summary>
    ''' Computed on every read, not stored: it adds discount and coupon income to whatever
    ''' customerTotal.totalSales returns for Decimal.Zero, so it only reflects a completed
    ''' Evaluation; for example sales 500, discount 20 and coupon 30 give 550.
    ''' </summary>
    Public ReadOnly Property turnoverTotal As Decimal
        Get
            Return Decimal.Add(Decimal.Add(customerTotal.totalSales(Decimal.Zero), Me.discount), Me.coupon)
        End Get
    End Property

    ''' <summary>
    ''' Only the employee ID is set here; names and figures stay empty until Evaluation runs.
    ''' </summary>
    Public Sub New(ByVal _emplID As Integer)
        MyBase.New()
        Me.employeeID = _emplID
    End Sub

    ''' <summary>
    ''' resets this object to its initial state
    ''' </summary>
    ''' <remarks>created 2011.02.14</remarks>
    Public Sub clear()
        Me.employeeID = 0
        Me.dateFrom = System.DateTime.MinValue
        Me.dateUntil = System.DateTime.MinValue
        Me.customerChance.clear()
        Me.customerNew.clear()
        Me.customerRegular.clear()
        Me.customerTotal.clear()
        ' Assigning Nothing to a Decimal sets it to zero. The three name fields are not reset, so
        ' a reused instance keeps the old names until Evaluation overwrites them.
        Me.coupon = Nothing
        Me.discount = Nothing
    End Sub

    ''' <summary>
    ''' clones the values of this class to a CEmployeeReportData structure
    ''' </summary>
    ''' <returns>the cloned object</returns>
    ''' <remarks>created 2010-03-14</remarks>
    Public Function CloneAsReportData() As SalonpilotPluginInterface.CEmployeeReportData
        Dim rp As New SalonpilotPluginInterface.CEmployeeReportData

        With rp
            .employeeID = Me.employeeID
            .employeeFamilyName = Me.employeeFamilyName
            .employeeFirstName = Me.employeeFirstName
            .employeeAlias = Me.employeeAlias
            .dateFrom = Me.dateFrom
            .dateUntil = Me.dateUntil
            .coupon = Me.coupon
            .discount = Me.discount
            ' Each customer group is copied field by field through AssignEvalData into the
            ' matching CEvalData member of rp.
            AssignEvalData(Me.customerNew, .customerNew)
            AssignEvalData(Me.customerChance, .customerChance)
            AssignEvalData(Me.customerRegular, .customerRegular)
            AssignEvalData(Me.customerTotal, .customerTotal)
        End With
        Return rp
    End Function

    ''' <summary>
    ''' dest is ByRef, so the assignments reach the member passed in from CloneAsReportData. Only
    ''' the five count and sales fields are copied; any other data on CEvalData is not transferred.
    ''' </summary>
    Private Sub AssignEvalData(ByVal source As CEvalData, ByRef dest As SalonpilotPluginInterface.CEvalData)
        With dest
            .customerAmount = source.customerAmount
            .productAmount = source.productAmount
            .productSales = source.productSales
            .serviceAmount = source.serviceAmount
            .serviceSales = source.serviceSales
        End With
    End Sub

    ''' <summary>
    ''' evaluation of turnover for the given parameters
    ''' </summary>
    ''' <param name="dateFrom">the first day of the time interval for the turnover</param>
    ''' <param name="dateUntil">the last day of the time interval for the turnover</param>
    ''' <returns>bool flag to indicate whether turnover was recorded for time interval</returns>
    ''' <remarks>
    ''' created 2011-03-04
    ''' </remarks>
    Public Function Evaluation(ByVal dateFrom As Date, ByVal dateUntil As Date, Optional ByRef _employeeData As CEmployeeData = Nothing) As Boolean

        Dim retVal As Boolean = True
        ' Because _employeeData is ByRef, a CEmployeeData created here for employeeID is handed
        ' back to the caller.
        If _employeeData Is Nothing Then
            _employeeData = New CEmployeeData(Me.employeeID)
        End If
        Me.employeeFirstName = _employeeData.christianName
        Me.employeeFamilyName = _employeeData.familyName
        Me.employeeAlias = _employeeData.nickname

        ' The transaction is begun before the Try, and the Finally calls CommitTransaction in
        ' every case, so Finish runs whether the queries succeed or throw; an exception still
        ' propagates to the caller.
        CEmployeeTurnover.StartTransaction()
        Try

        ' When TicketValues yields zero for the interval, the method returns False and leaves
        ' every figure from an earlier run untouched, so a reused instance should be cleared
        ' first.
        If CIncomeValue.TicketValues(dateFrom, dateUntil, 0).value = 0 Then
            ' nothing found, so we return a false-value
            retVal = False
        Else
            ' Each customer group gets five separate queries for this employee and interval:
            ' customer count, article count, service count, article income and service income.
            Me.customerTotal.customerAmount = CIncomeValue.GetAmountCustomers(Me.employeeID, dateFrom, dateUntil, ECustomerType.all, 0)
            Me.customerTotal.productAmount = CIncomeValue.GetAmountByCategory(Me.employeeID, dateFrom, dateUntil, EProductKind.article, ECustomerType.all, 0)
            Me.customerTotal.serviceAmount = CIncomeValue.GetAmountByCategory(Me.employeeID, dateFrom, dateUntil, EProductKind.service, ECustomerType.all, 0)
            Me.customerTotal.productSales = CIncomeValue.GetIncomesByCategory(Me.employeeID, dateFrom, dateUntil, EProductKind.article, ECustomerType.all, 0)
            Me.customerTotal.serviceSales = CIncomeValue.GetIncomesByCategory(Me.employeeID, dateFrom, dateUntil, EProductKind.service, ECustomerType.all, 0)

            Me.customerNew.customerAmount = CIncomeValue.GetAmountCustomers(Me.employeeID, dateFrom, dateUntil, ECustomerType.newCustomer, 0)
            Me.customerNew.productAmount = CIncomeValue.GetAmountByCategory(Me.employeeID, dateFrom, dateUntil, EProductKind.article, ECustomerType.newCustomer, 0)
            Me.customerNew.serviceAmount = CIncomeValue.GetAmountByCategory(Me.employeeID, dateFrom, dateUntil, EProductKind.service, ECustomerType.newCustomer, 0)
            Me.customerNew.productSales = CIncomeValue.GetIncomesByCategory(Me.employeeID, dateFrom, dateUntil, EProductKind.article, ECustomerType.newCustomer, 0)
            Me.customerNew.serviceSales = CIncomeValue.GetIncomesByCategory(Me.employeeID, dateFrom, dateUntil, EProductKind.service, ECustomerType.newCustomer, 0)

            Me.customerChance.customerAmount = CIncomeValue.GetAmountCustomers(Me.employeeID, dateFrom, dateUntil, ECustomerType.chanceCustomer, 0)
            Me.customerChance.productAmount = CIncomeValue.GetAmountByCategory(Me.employeeID, dateFrom, dateUntil, EProductKind.article, ECustomerType.chanceCustomer, 0)
            Me.customerChance.serviceAmount = CIncomeValue.GetAmountByCategory(Me.employeeID, dateFrom, dateUntil, EProductKind.service, ECustomerType.chanceCustomer, 0)
            Me.customerChance.productSales = CIncomeValue.GetIncomesByCategory(Me.employeeID, dateFrom, dateUntil, EProductKind.article, ECustomerType.chanceCustomer, 0)
            Me.customerChance.serviceSales = CIncomeValue.GetIncomesByCategory(Me.employeeID, dateFrom, dateUntil, EProductKind.service, ECustomerType.chanceCustomer, 0)

            Me.customerRegular.customerAmount = CIncomeValue.GetAmountCustomers(Me.employeeID, dateFrom, dateUntil, ECustomerType.regularCustomer, 0)
            Me.customerRegular.productAmount = CIncomeValue.GetAmountByCategory(Me.employeeID, dateFrom, dateUntil, EProductKind.article, ECustomerType.regularCustomer, 0)
            Me.customerRegular.serviceAmount = CIncomeValue.GetAmountByCategory(Me.employeeID, dateFrom, dateUntil, EProductKind.service, ECustomerType.regularCustomer, 0)
            Me.customerRegular.productSales = CIncomeValue.GetIncomesByCategory(Me.employeeID, dateFrom, dateUntil, EProductKind.article, ECustomerType.regularCustomer, 0)
            Me.customerRegular.serviceSales = CIncomeValue.GetIncomesByCategory(Me.employeeID, dateFrom, dateUntil, EProductKind.service, ECustomerType.regularCustomer, 0)

            ' Coupon and discount income are taken over all customer types and are added to
            ' customerTotal's sales in turnoverTotal.
            Me.coupon = CIncomeValue.GetIncomesByCategory(Me.employeeID, dateFrom, dateUntil, EProductKind.coupon, ECustomerType.all, 0)
            Me.discount = CIncomeValue.GetIncomesByCategory(Me.employeeID, dateFrom, dateUntil, EProductKind.discount, ECustomerType.all, 0)
            Dim val As Decimal = CIncomeValue.retrieveTurnoverMA(dateFrom, dateUntil, Me.employeeID, 0)
        End If
        Finally
            CEmployeeTurnover.CommitTransaction()
        End Try
        Return retVal
    End Function

    ''' <summary>
    ''' retrieves the turnover data for the stored time interval
    ''' </summary>
    Public Overrides Sub RetrieveData()
        ' The Boolean result is discarded, so callers of RetrieveData cannot tell an interval
        ' without tickets from one that was evaluated; dateFrom and dateUntil are the inherited
        ' fields.
        Evaluation(Me.dateFrom, Me.dateUntil)
    End Sub

    ''' <summary>
    ''' Both helpers act on the single session exposed as CIncomeValue._session, so all instances
    ''' share it; Evaluation pairs each Begin with a Finish.
    ''' </summary>
    Public Shared Sub CommitTransaction()
        CIncomeValue._session.Finish()
    End Sub

    Public Shared Sub StartTransaction()
        CIncomeValue._session.Begin()
    End Sub

End Class
