Public Class CEmployeeDailyTurnover
    Inherits CGenericReportData

    Public employeeID As Integer
    Public employeeName As String
    Public service As Decimal
    Public takehome As Decimal
    Public total As Decimal

    ''' <summary>
    ''' creates a CEmployeeDailyTurnoverReportData (class from the plugin-interface) and assignes the values
    ''' </summary>
    ''' <returns>the CEmployeeDailyTurnoverReportData created</returns>
    ''' <remarks>created 2011-01-14</remarks>
    Public Function CloneAsReportData() As SalonpilotPluginInterface.CEmployeeDailyTurnoverReportData
        Dim rp As New SalonpilotPluginInterface.CEmployeeDailyTurnoverReportData
        With rp
            .employeeID = Me.employeeID
            .employeeName = Me.employeeName
            .dateFrom = Me.dateFrom
            .dateUntil = Me.dateUntil
            .service = Me.service
            .takehome = Me.takehome
        End With
        Return rp
    End Function

    Public Overrides Sub RetrieveData()
        ' Both dates must be set; while either is still DateTime.MinValue the figures keep
        ' their previous values.
        If Not Me.dateUntil.Equals(System.DateTime.MinValue) And Not Me.dateFrom.Equals(System.DateTime.MinValue) Then
            ' getWorkDays opens and finishes its own session block, so it runs before the
            ' block opened below.
            Dim workdays As Integer = getWorkDays()
            ' A zero count from the query or an error skips the division, and the fields keep
            ' their previous values.
            If workdays > 0 Then
                StartTransaction()
                ' Both figures are averages per counted workday, e.g. 1200 over 4 closings
                ' gives 300.
                Me.takehome = Decimal.Divide(CIncomeValue.GetIncomesByCategory(Me.employeeID, Me.dateFrom, Me.dateUntil, EProductKind.article, ECustomerType.all, 0), workdays)
                Me.service = Decimal.Divide(CIncomeValue.GetIncomesByCategory(Me.employeeID, Me.dateFrom, Me.dateUntil, EProductKind.service, ECustomerType.all, 0), workdays)
                Me.total = Decimal.Add(Me.takehome, Me.service)
                CommitTransaction()
            End If
        End If
    End Sub

    ''' <summary>
    ''' returns the total of workdays during the time this object is created for. This value is calculated
    ''' from the closings recorded in the database and therefore only reflects workdays where the cash register
    ''' was really filled to zero and the value entered and analysed.
    ''' </summary>
    ''' <remarks>created 2010-03-28</remarks>
    Private Function getWorkDays() As Integer
        ' Zero is returned on any failure, which makes RetrieveData leave its figures
        ' untouched.
        Dim returnCode As Integer = 0

        Try
            StartTransaction()
            With CIncomeValue._session

                ' Only days with a recorded register closing count, with both interval ends
                ' included.
                .PrepareSelect("SELECT COUNT(datum) AS AnzTage FROM kassenabschluss WHERE (datum >= @p1) AND (datum <= @p2) ")
                ' Both parameters share the name datum, so only their order ties the first to
                ' @p1 (dateFrom) and the second to @p2 (dateUntil).
                .AddParam("datum", Me.dateFrom, DbType.DateTime, DataRowVersion.Current, System.Data.OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("datum", Me.dateUntil, DbType.DateTime, DataRowVersion.Current, System.Data.OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect Then
                    If .Read Then returnCode = CInt(.Value("AnzTage"))
                End If
                .FinishSelect()
            End With

            CommitTransaction()

        Catch ex As Exception
            returnCode = 0
        End Try

        Return returnCode
    End Function

    ''' <summary>
    ''' Shared and acting on CIncomeValue._session, so every Begin must be paired with one
    ''' Finish.
    ''' </summary>
    Public Shared Sub CommitTransaction()
        CIncomeValue._session.Finish()
    End Sub

    Public Shared Sub StartTransaction()
        CIncomeValue._session.Begin()
    End Sub

End Class
