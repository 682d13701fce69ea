' Stores and queries commission tiers per employee in the provision table, and turns those tiers
' into a commission amount. Every query runs through one shared session picked by _session. A
' session handed in through ConnectToSession takes priority; otherwise a private default session
' is used, so all instances and shared methods use the same connection. Each database method
' follows the same sequence: PrepareSelect, AddParam in placeholder order, ExecuteSelect, then
' FinishSelect. On an exception it records the message in the error fields and calls AbortSelect
' instead of rethrowing. CalculateProvision combines GetUsedProvisionKinds, HasProvision,
' GetMinProvision and GetProvisionPercentageForTurnover, and passes the resulting numbers to
' calcProv.
Imports System.Data.OleDb

Public Class CProvisionData
    Inherits CDbSessionObject

    ''' <summary>
    ''' Stored as integers in the provisionsart column. The query methods treat none (-1) as "no
    ''' kind filter" rather than as a stored kind.
    ''' </summary>
    Public Enum EProvKind
        none = -1
        turnover
        service
        takehome
    End Enum

    ''' <summary>
    ''' Summarises which kinds an employee has rows for. GetUsedProvisionKinds maps kind 1 to
    ''' serviceOnly and kind 2 (takehome) to salesOnly, so "sales" here means takehome tiers.
    ''' </summary>
    Public Enum EProvKindCombination
        none
        turnoverOnly
        serviceOnly
        salesOnly
        serviceAndSales
    End Enum

    ''' <summary>
    ''' mitarbeiter_id, @type: System.Int32 -> integer, @len: 4
    ''' </summary>
    Public employeeID As Integer

    ''' <summary>
    ''' faktor_ab, @type: System.Double -> double, @len: 8
    ''' </summary>
    Public factorFrom As Decimal

    ''' <summary>
    ''' absolut_ab, @type: System.Decimal -> currency, @len: 17
    ''' </summary>
    Public absoluteFrom As Decimal

    ''' <summary>
    ''' provision_prozent, @type: System.Double -> double, @len: 8
    ''' </summary>
    Public provisionPercent As Decimal

    ''' <summary>
    ''' clear sets this to turnover, so a fresh instance is a turnover tier until it is changed.
    ''' </summary>
    Public provisionKind As EProvKind

    ''' <summary>
    ''' Fallback session used whenever none is connected. It is created once for the class and
    ''' shared by every instance.
    ''' </summary>
    Private Shared __session As New CDbSession("mitarbeiter")

    Friend Shared _connectedSession As CDbSession = Nothing
    ''' <summary>
    ''' Stores the given session in a shared field, so it affects every instance and every shared
    ''' method until DisconnectFromSession clears it.
    ''' </summary>
    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub

    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub

    ''' <summary>
    ''' Instances go through the shared selector, so instance methods and shared queries always talk
    ''' to the same session.
    ''' </summary>
    Protected Overrides ReadOnly Property session() As CDbSession
        Get
            Return _session
        End Get
    End Property

    Public Shared ReadOnly Property _session() As CDbSession
        Get
            If Not _connectedSession Is Nothing Then
                Return _connectedSession
            Else
                Return __session
            End If
        End Get
    End Property

    ''' <summary>
    ''' Only the DELETE statements use this name; the other queries spell provision literally, so a
    ''' rename must change both.
    ''' </summary>
    Protected Shared ReadOnly Property _tablename() As String
        Get
            Return "provision"
        End Get
    End Property

    Protected Overrides ReadOnly Property tablename() As String
        Get
            Return _tablename
        End Get
    End Property

    Public Sub New()
        MyBase.new()
        Me.clear()
    End Sub

    ''' <summary>
    ''' Clears the fields, sets id, then calls the inherited retrieve to load that row.
    ''' </summary>
    Public Sub New(ByVal _id As Integer)
        MyBase.new()
        Me.clear()
        Me.id = _id
        Me.retrieve()
    End Sub

    Public Overrides Sub clear()
        Me.employeeID = 0
        Me.factorFrom = 0
        Me.absoluteFrom = 0
        Me.provisionPercent = 0
        Me.provisionKind = EProvKind.turnover

    End Sub

    ''' <summary>
    ''' Copies the session's current row into the fields. The Double columns are converted to the
    ''' Decimal fields on assignment. The stored integer kind is cast directly to EProvKind.
    ''' </summary>
    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            Me.employeeID = .Value("mitarbeiter_id", DbType.Int32)
            provisionKind = CType(.Value("provisionsart", DbType.Int32), EProvKind)
            Me.factorFrom = .Value("faktor_ab", DbType.Double)
            Me.absoluteFrom = .Value("absolut_ab", DbType.Currency)
            Me.provisionPercent = .Value("provision_prozent", DbType.Double)
        End With
    End Sub

    ''' <summary>
    ''' Writes this object as a new row. The generated id is not read back into the object. Failures
    ''' set hasError and errMessage instead of throwing.
    ''' </summary>
    Public Sub insert()
        hasError = False
        With session
            Try
                ' Parameters are matched by position, as with OLE DB, so the AddParam calls must
                ' follow the order of the column list.
                .PrepareSelect("INSERT INTO provision (mitarbeiter_id, faktor_ab, absolut_ab, provision_prozent, provisionsart) " & _
                               "VALUES (@Param1, @Param2, @Param3, @Param4, @Param5)")
                .AddParam("mitarbeiter_id", Me.employeeID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("faktor_ab", Me.factorFrom, DbType.Double, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("absolut_ab", Me.absoluteFrom, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("provision_prozent", Me.provisionPercent, DbType.Double, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("provisionsart", provisionKind, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                .FinishSelect()
            Catch ex As Exception
                hasError = True
                errMessage = ex.Message
                .AbortSelect()
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Returns the employee's tiers. It returns Nothing, not an empty list, when no rows match or
    ''' the query fails, so callers have to check for Nothing.
    ''' </summary>
    Friend Shared Function GetProvisions(ByVal employeeId As Integer, Optional ByVal provKind As Integer = -1) As List(Of CDbSessionObject)
        Dim theList As List(Of CDbSessionObject) = Nothing

        _hasError = False

        With _session
            Try
                ' A negative provKind means all kinds. The rows are then sorted by kind first, so
                ' each kind's tiers stay together in rising threshold order.
                If provKind >= 0 Then
                    .PrepareSelect("SELECT * FROM [provision] " & _
                                   "WHERE mitarbeiter_id=@p1 AND provisionsart=@p2 " & _
                                   "ORDER BY absolut_ab")
                    .AddParam("mitarbeiter_id", employeeId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                    .AddParam("provisionsart", provKind, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                Else
                    .PrepareSelect("SELECT * FROM [provision] " & _
                                   "WHERE mitarbeiter_id=@p1 " & _
                                   "ORDER BY provisionsart, absolut_ab")
                    .AddParam("mitarbeiter_id", employeeId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                End If
                If .ExecuteSelect() Then
                    If .dataReader.HasRows Then
                        theList = New List(Of CDbSessionObject)
                        While .Read()
                            ' Each row gets a fresh object filled from the reader row the session
                            ' is currently on.
                            Dim row As New CProvisionData()
                            row.readData(_session)
                            theList.Add(row)
                        End While
                    End If
                End If
                .FinishSelect()
            Catch ex As Exception
                _errMessage = ex.Message
                _hasError = True
                .AbortSelect()
            End Try
        End With

        Return theList
    End Function

    ''' <summary>
    ''' Returns the largest percentage among the tiers whose absolut_ab threshold is at or below
    ''' turnover. Example: with tiers 0 at 3 and 10000 at 5, a turnover of 12000 qualifies for both,
    ''' so the result is 5. A turnover of 8000 qualifies only for the first, giving 3. The result
    ''' stays 0.0 when no row is read or the query fails.
    ''' </summary>
    Friend Shared Function GetProvisionPercentageForTurnover(ByVal employeeId As Integer, ByVal turnover As Decimal, _
                                                             Optional ByVal provKind As EProvKind = EProvKind.none) As Double
        Dim retValue As Double = 0.0

        _hasError = False

        With _session
            Try
                ' With none, the kind is ignored and tiers of every kind compete for the maximum.
                If provKind <> EProvKind.none Then
                    .PrepareSelect("SELECT MAX(provision_prozent) as proabs FROM [provision] WHERE mitarbeiter_id=@p1 AND provisionsart=@p2 AND absolut_ab<=@p3")
                    .AddParam("mitarbeiter_id", employeeId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                    .AddParam("provisionsart", provKind, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                    .AddParam("absolut_ab", turnover, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                Else
                    .PrepareSelect("SELECT MAX(provision_prozent) as proabs FROM [provision] WHERE mitarbeiter_id=@p1 AND absolut_ab<=@p2")
                    .AddParam("mitarbeiter_id", employeeId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                    .AddParam("absolut_ab", turnover, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                End If
                If .ExecuteSelect() Then
                    If .Read() Then
                        retValue = .Value("proabs", DbType.Double)
                    End If
                End If
                .FinishSelect()
            Catch ex As Exception
                _hasError = True
                _errMessage = ex.Message
                .AbortSelect()
            End Try
        End With

        Return retValue
    End Function

    ''' <summary>
    ''' True once the row count for the employee is above zero. It is also false when the query
    ''' fails.
    ''' </summary>
    Friend Shared Function HasProvision(ByVal employeeId As Integer) As Boolean
        Dim bretValue As Boolean = False

        _hasError = False

        With _session
            Try
                .PrepareSelect("SELECT Count(id) as cnt FROM [provision] WHERE mitarbeiter_id=@p1")
                .AddParam("mitarbeiter_id", employeeId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect() Then
                    While .Read()
                        If .Value("cnt") > 0 Then
                            bretValue = True
                        End If
                    End While
                End If
                .FinishSelect()
            Catch ex As Exception
                _hasError = True
                _errMessage = ex.Message
                .AbortSelect()
            End Try
        End With

        Return bretValue
    End Function

    ''' <summary>
    ''' Walks the employee's rows in database order and folds their kinds into one combination. A
    ''' kind is recorded only while the result is still none. The exceptions are a service row (1)
    ''' after salesOnly, or a takehome row (2) after serviceOnly, which upgrade the result to
    ''' serviceAndSales. Example: kinds 2 then 1 give salesOnly, then serviceAndSales. Once
    ''' turnoverOnly is set, later rows leave it unchanged.
    ''' </summary>
    Friend Shared Function GetUsedProvisionKinds(ByVal employeeID As Integer) As EProvKindCombination
        Dim retValue As EProvKindCombination = EProvKindCombination.none

        _hasError = False

        With _session
            Try
                .PrepareSelect("SELECT * FROM [provision] WHERE mitarbeiter_id=@p1")
                .AddParam("mitarbeiter_id", employeeID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect() Then
                    While .Read()
                        ' And binds tighter than OrElse, so this reads as (kind 1 and salesOnly)
                        ' or (kind 2 and serviceOnly).
                        If (.Value("provisionsart") = 1) And _
                            (retValue = EProvKindCombination.salesOnly) OrElse _
                            (.Value("provisionsart") = 2) And _
                            (retValue = EProvKindCombination.serviceOnly) Then
                            retValue = EProvKindCombination.serviceAndSales
                        Else
                            If .Value("provisionsart") = 1 And retValue = EProvKindCombination.none Then
                                retValue = EProvKindCombination.serviceOnly
                            Else
                                If .Value("provisionsart") = 2 And retValue = EProvKindCombination.none Then
                                    retValue = EProvKindCombination.salesOnly
                                Else
                                    If .Value("provisionsart") = 0 And retValue = EProvKindCombination.none Then
                                        retValue = EProvKindCombination.turnoverOnly
                                    End If
                                End If
                            End If
                        End If
                    End While
                End If
                .FinishSelect()
            Catch ex As Exception
                _hasError = True
                _errMessage = ex.Message
                .AbortSelect()
            End Try
        End With

        Return retValue
    End Function

    ''' <summary>
    ''' Returns the tier with the lowest threshold, or Nothing when the employee has none. Rows are
    ''' grouped by factor and percentage, each group keeps its smallest absolut_ab, and the first
    ''' group in ascending order of that minimum is taken. The result's provisionKind is the
    ''' argument as passed, so it is none when no kind was given.
    ''' </summary>
    Friend Shared Function GetMinProvision(ByVal employeeId As Integer, Optional ByVal provisionKind As EProvKind = EProvKind.none) As CProvisionData
        Dim retValue As CProvisionData = Nothing

        _hasError = False

        With _session
            Try
                If provisionKind >= 0 Then
                    .PrepareSelect("SELECT MIN(absolut_ab) as minimum, faktor_ab, provision_prozent FROM [provision] " &
                               "WHERE mitarbeiter_id=@p1 and provisionsart=@p2 GROUP BY faktor_ab, provision_prozent ORDER BY MIN(absolut_ab)")
                    .AddParam("mitarbeiter_id", employeeId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                    .AddParam("provisionsart", provisionKind, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                Else
                    .PrepareSelect("SELECT MIN(absolut_ab) as minimum, faktor_ab, provision_prozent FROM [provision] " &
                               "WHERE mitarbeiter_id=@p1 GROUP BY faktor_ab, provision_prozent ORDER BY MIN(absolut_ab)")
                    .AddParam("mitarbeiter_id", employeeId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                End If
                If .ExecuteSelect() Then
                    If .Read() Then
                        retValue = New CProvisionData
                        retValue.employeeID = employeeId
                        retValue.provisionKind = provisionKind
                        retValue.factorFrom = .Value("faktor_ab")
                        retValue.absoluteFrom = .Value("minimum")
                        retValue.provisionPercent = .Value("provision_prozent")
                    End If
                End If
                .FinishSelect()
            Catch ex As Exception
                _hasError = True
                _errMessage = ex.Message
                .AbortSelect()
            End Try
        End With

        Return retValue
    End Function

    ''' <summary>
    ''' Deletes every tier of the employee. Errors go to the shared error fields.
    ''' </summary>
    Public Shared Sub RemoveAllProvisionsOfEmployee(ByVal employeeID As Integer)
        _hasError = False
        With _session
            Try
                .PrepareSelect("DELETE FROM " & _tablename & " WHERE (mitarbeiter_id = @param)")
                .AddParam("mitarbeiterId", employeeID, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                .FinishSelect()
            Catch ex As Exception
                _hasError = True
                _errMessage = ex.Message
                .AbortSelect()
            End Try
        End With
    End Sub
    ''' <summary>
    ''' Deletes a single tier by its id.
    ''' </summary>
    Public Shared Sub remove(ByVal id As Integer)
        _hasError = False
        With _session
            Try
                .PrepareSelect("DELETE FROM " & _tablename & " WHERE (id = @param)")
                .AddParam("id", id, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                .FinishSelect()
            Catch ex As Exception
                _hasError = True
                _errMessage = ex.Message
                .AbortSelect()
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Computes the commission amount for an employee under the given model, and returns 0 when the
    ''' employee has no provision rows. Each kind uses its matching figure: takehome tiers use
    ''' turnoverTakehome, service tiers use turnoverService, and turnover tiers use turnover.
    ''' </summary>
    Public Shared Function CalculateProvision(ByVal employeeID As Integer, ByVal turnoverService As Decimal, _
                                              ByVal turnoverTakehome As Decimal, ByVal turnover As Decimal, _
                                              ByVal provisionModel As CEmployeeData.ProvisionModelValue) As Decimal
        CalculateProvision = 0
        Dim turnPercent As Double = 0.0
        ' Fetched before the HasProvision check, so both queries run on every call.
        Dim whatKinds As EProvKindCombination = GetUsedProvisionKinds(employeeID)
        If HasProvision(employeeID) Then
            Dim provData As CProvisionData
            Select Case provisionModel
                Case CEmployeeData.ProvisionModelValue.BaseSaleryPlusProvision
                    ' Pays on the amount above the lowest threshold of a kind, at the largest
                    ' percentage reached for that kind.
                    Select Case whatKinds
                        Case EProvKindCombination.salesOnly
                            provData = GetMinProvision(employeeID, EProvKind.takehome)
                            turnPercent = GetProvisionPercentageForTurnover(employeeID, turnoverTakehome, EProvKind.takehome)
                            CalculateProvision = calcProv(turnoverTakehome, provData.absoluteFrom, turnPercent)
                        Case EProvKindCombination.serviceOnly
                            provData = GetMinProvision(employeeID, EProvKind.service)
                            turnPercent = GetProvisionPercentageForTurnover(employeeID, turnoverService, EProvKind.service)
                            CalculateProvision = calcProv(turnoverService, provData.absoluteFrom, turnPercent)
                        ' When both kinds are present, the takehome and service amounts are
                        ' computed separately and added together.
                        Case EProvKindCombination.serviceAndSales
                            provData = GetMinProvision(employeeID, EProvKind.takehome)
                            turnPercent = GetProvisionPercentageForTurnover(employeeID, turnoverTakehome, EProvKind.takehome)
                            CalculateProvision = calcProv(turnoverTakehome, provData.absoluteFrom, turnPercent)
                            provData = GetMinProvision(employeeID, EProvKind.service)
                            turnPercent = GetProvisionPercentageForTurnover(employeeID, turnoverService, EProvKind.service)
                            CalculateProvision += calcProv(turnoverService, provData.absoluteFrom, turnPercent)
                        Case EProvKindCombination.turnoverOnly
                            provData = GetMinProvision(employeeID, EProvKind.turnover)
                            turnPercent = GetProvisionPercentageForTurnover(employeeID, turnover, EProvKind.turnover)
                            CalculateProvision = calcProv(turnover, provData.absoluteFrom, turnPercent)
                        Case EProvKindCombination.none
                            CalculateProvision = 0
                    End Select

                ' Pays only when turnover exceeds the lowest turnover threshold, and then only on
                ' the part above it. No tier means 0.
                Case CEmployeeData.ProvisionModelValue.MinimumSaleryPercentageProvision
                    provData = GetMinProvision(employeeID, EProvKind.turnover)
                    turnPercent = GetProvisionPercentageForTurnover(employeeID, turnover, EProvKind.turnover)
                    If provData IsNot Nothing AndAlso provData.absoluteFrom < turnover Then
                        CalculateProvision = calcProv(turnover, provData.absoluteFrom, turnPercent)
                    End If

                ' The threshold passed is 0, so the percentage applies to the whole turnover.
                Case CEmployeeData.ProvisionModelValue.OnlyPercentageProvision
                    turnPercent = GetProvisionPercentageForTurnover(employeeID, turnover, EProvKind.turnover)
                    CalculateProvision = calcProv(turnover, 0, turnPercent)


            End Select
        End If
    End Function

    ''' <summary>
    ''' Applies percent to the amount above minTurnover and rounds to two decimals, using Decimal's
    ''' default round-half-to-even. When turnover does not exceed minTurnover, nothing is assigned
    ''' and the function returns its default 0. Example: turnover 12000, minTurnover 10000 and
    ''' percent 5 give 2000 * 5 / 100 = 100.00.
    ''' </summary>
    Private Shared Function calcProv(ByVal turnover As Decimal, minTurnover As Decimal, ByVal percent As Decimal) As Decimal
        Dim diff As Decimal = turnover - minTurnover
        If diff > 0 Then
            calcProv = Math.Round((diff * percent) / 100, 2)
        End If
    End Function

End Class
