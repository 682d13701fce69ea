Namespace SalonpilotPluginInterface

    ''' <summary>
    ''' Base of the figures the program hands to a plug-in report for one period.
    ''' </summary>
    Public Class CGenericReportData
        Public dateFrom As Date
        Public dateUntil As Date
    End Class

    Public Class CEvalData
        Public customerAmount As Integer
        Public productAmount As Integer
        Public productSales As Decimal
        Public serviceAmount As Integer
        Public serviceSales As Decimal
    End Class

    ''' <summary>
    ''' Turnover of one employee in the period, split by customer group.
    ''' </summary>
    Public Class CEmployeeReportData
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
    End Class

    ''' <summary>
    ''' Average daily turnover of one employee in the period.
    ''' </summary>
    Public Class CEmployeeDailyTurnoverReportData
        Inherits CGenericReportData

        Public employeeID As Integer
        Public employeeName As String
        Public service As Decimal
        Public takehome As Decimal
    End Class

End Namespace
