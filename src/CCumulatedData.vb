' Collects income and expense lines for one cash account and date range from the "rechnung"
' session, one CCumulatedData per position row. The two shared functions differ mainly in their
' join and filter. Income joins kassenbon with position and keeps only rows whose bar value is
' non-zero; expenses join ausgabe with ausgabe_position. Both derive vat from the row's rate and
' report failures through the shared _hasError/_errMessage instead of throwing. Instances are
' plain carriers: the table name is empty and readData does nothing, so rows are only filled by
' these functions.
Imports System.Data.OleDb

Public Class CCumulatedData
    Inherits CDbSessionObject
    
    Public expenseDate As Date
    Public sum As Decimal
    Public cashAccountId As Integer
    Public vat As Decimal
    Public vatset As String
    Public contraAccount As String

    Friend Shared _connectedSession As CDbSession = Nothing
    Friend Shared _session As New CDbSession("rechnung")

    Public Sub New()

    End Sub

    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub


    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub

    Protected Overrides ReadOnly Property tablename As String
        Get
            Return ""
        End Get
    End Property

    Protected Overrides ReadOnly Property session As CDbSession
        Get
            Return _session
        End Get
    End Property

    ''' <summary>
    ''' Assigning Nothing to the Decimal and Integer fields stores 0.
    ''' </summary>
    Public Overrides Sub clear()
        expenseDate = Date.MinValue
        sum = Nothing
        cashAccountId = Nothing
        vat = Nothing
        vatset = ""
        contraAccount = ""
    End Sub

    Public Overrides Sub readData(ByRef sess As CDbSession)

    End Sub

    ''' <summary>
    ''' Both dates are inclusive, and rows come ordered by konto, then datum. Returns Nothing if
    ''' ExecuteSelect reports False or a step fails before the list is created. After a later
    ''' failure the rows read so far are still returned, so callers should check _hasError.
    ''' </summary>
    Public Shared Function retrieveIncomeList(ByVal from As Date, ByVal until As Date, ByVal cashAccountId As Integer) As List(Of CCumulatedData)
        Dim lst As List(Of CCumulatedData) = Nothing
        Dim data As CCumulatedData = Nothing
        Dim sum As Decimal = Nothing
        Dim sql = "SELECT [position].summe AS [sum], [position].konto, [position].enthaltene_mwst AS VATset, kassenbon.kassen_id, kassenbon.datum, kassenbon.bar " & _
                  "FROM(kassenbon INNER JOIN [position] ON kassenbon.id = [position].id_kassenbon) " & _
                  "WHERE (kassenbon.bar <> 0) AND (kassenbon.kassen_id = @p1) AND (kassenbon.datum >= @p2) AND (kassenbon.datum <= @p3) " & _
                  "ORDER BY [position].konto, kassenbon.datum"
        With _session
            _hasError = False
            Try
                .PrepareSelect(sql)
                ' Parameters are bound by position, so p1 to p3 must be added in the order their
                ' placeholders appear in the WHERE clause.
                .AddParam("p1", cashAccountId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("p2", from, DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("p3", until, DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                If .ExecuteSelect Then
                    lst = New List(Of CCumulatedData)
                    While .Read
                        data = New CCumulatedData
                        data.expenseDate = CDate(.Value("datum", DbType.Date))
                        data.sum = CDec(.Value("sum", DbType.Currency))
                        data.vatset = CStr(.Value("VATset", DbType.Single))
                        ' vat is the row's rate applied to its sum as a percentage; for example,
                        ' sum 50 with rate 7 gives 50 / 100 * 7 = 3.5. For a zero or negative
                        ' rate, vat keeps its default of 0.
                        If (CDbl(data.vatset) > 0) Then
                            data.vat = data.sum / 100 * CDbl(data.vatset)
                        End If
                        sum += data.sum
                        ' The account comes from the argument, not the row, because the WHERE
                        ' clause already restricts every row to it.
                        data.cashAccountId = cashAccountId
                        data.contraAccount = CStr(.Value("konto", DbType.AnsiString))
                        lst.Add(data)
                    End While
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
            End Try
        End With
        Return lst
    End Function

    ''' <summary>
    ''' Same flow and result rules as retrieveIncomeList, but over ausgabe and ausgabe_position,
    ''' with no filter on bar and ordered by konto only. The sum here is the brutto column.
    ''' </summary>
    Public Shared Function retrieveExpenseList(ByVal from As Date, ByVal until As Date, ByVal cashAccountId As Integer) As List(Of CCumulatedData)
        Dim lst As List(Of CCumulatedData) = Nothing
        Dim data As CCumulatedData = Nothing
        Dim sum As Decimal = Nothing
        Dim sql = "SELECT ausgabe_position.brutto AS [sum], ausgabe_position.ust as vat_set, ausgabe_position.konto, ausgabe.kassen_id, ausgabe.datum " & _
                  "FROM(ausgabe INNER JOIN ausgabe_position ON ausgabe.id = ausgabe_position.ausgabe_id) " & _
                  "WHERE (ausgabe.kassen_id = @p1) AND (ausgabe.datum >= @p2) AND (ausgabe.datum <= @p3) " & _
                  "ORDER BY ausgabe_position.konto"
        With _session
            _hasError = False
            Try
                .PrepareSelect(sql)
                .AddParam("p1", cashAccountId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("p2", from, DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("p3", until, DbType.DateTime, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                If .ExecuteSelect Then
                    lst = New List(Of CCumulatedData)
                    While .Read
                        data = New CCumulatedData
                        data.expenseDate = CDate(.Value("datum", DbType.Date))
                        data.sum = CDec(.Value("sum", DbType.Currency))
                        sum += data.sum
                        data.cashAccountId = cashAccountId
                        data.contraAccount = CStr(.Value("konto", DbType.AnsiString))
                        data.vatset = CStr(.Value("vat_set", DbType.Single))
                        ' Same percentage rule as for income rows: a rate of 19 on a sum of 119
                        ' gives 22.61.
                        If (CDbl(data.vatset) > 0) Then
                            data.vat = data.sum / 100 * CDbl(data.vatset)
                        End If
                        lst.Add(data)
                    End While
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
            End Try
        End With
        Return lst
    End Function

End Class
