' Holds one employee's vacation balance for one year, a row of the urlaubsjahr table, and reads
' and writes it through a CDbSession. Instance operations use the session property, which returns
' a session handed in by ConnectToSession when one is set and otherwise the shared default session
' for the mitarbeiter database. The shared retrieveLocal and remove methods always work on that
' default session directly. A row is copied in by readData once the session sits on it, and
' readData also derives completeVacation. Instance methods report failure through hasError and
' errMessage, the shared ones through _hasError and _errMessage.
Partial Public Class CVacationYearData
    Inherits CDbSessionObject

    Public availableVacation As Decimal
    Public completeVacation As Decimal
    Public plannedVacation As Decimal
    Public oldVacation As Decimal
    Public anualVacation As Decimal
    Public specialVacation As Decimal
    Public ill As Decimal
    Public employeeID As Integer
    Public year As Integer

    ''' <summary>
    ''' Shared by every instance; while set it replaces _session for insert and update until
    ''' DisconnectFromSession clears it.
    ''' </summary>
    Friend Shared _connectedSession As CDbSession = Nothing
    ''' <summary>
    ''' Created once per class and used by the shared methods whatever session is connected.
    ''' </summary>
    Friend Shared _session As CDbSession = New CDbSession("mitarbeiter")
    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub

    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub

    Protected Overrides ReadOnly Property session As CDbSession
        Get
            If _connectedSession IsNot Nothing Then
                Return _connectedSession
            Else
                Return _session
            End If
        End Get
    End Property

    Protected Overrides ReadOnly Property tablename As String
        Get
            Return "urlaubsjahr"
        End Get
    End Property

    ''' <summary>
    ''' True until insert or readData sets a nonzero id; clear does not reset id, so an object that
    ''' was loaded still reports non-empty after clear.
    ''' </summary>
    Friend ReadOnly Property isEmpty As Boolean
        Get
            Return id = 0
        End Get
    End Property

    Public Sub New()
        clear()
    End Sub


    ''' <summary>
    ''' Sets the stored figures, employee and year to 0; id and completeVacation keep their values.
    ''' </summary>
    Public Overrides Sub clear()
        employeeID = Nothing
        year = Nothing
        oldVacation = Nothing
        anualVacation = Nothing
        plannedVacation = Nothing
        availableVacation = Nothing
        specialVacation = Nothing
        ill = Nothing
    End Sub

#Region "Create"
    Public Sub insert()
        hasError = False
        With session
            Try
                ' completeVacation has no column and is not written, while availableVacation is
                ' stored exactly as held, so calcRemainingVacation has to run first if it is to
                ' reflect the other figures.
                .PrepareSelect("INSERT INTO [urlaubsjahr] (mitarbeiter_id, jahr, resturlaub_vorjahr, urlaub_gesamt, urlaub_genommen, urlaub_rest, sonderurlaub, krank) VALUES (@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8)")
                .AddParam("mitarbeiter_id", employeeID, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("jahr", year, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("resturlaub_vorjahr", oldVacation, DbType.Single, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("urlaub_gesamt", anualVacation, DbType.Single, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("urlaub_genommen", plannedVacation, DbType.Single, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("urlaub_rest", availableVacation, DbType.Single, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("sonderurlaub", specialVacation, DbType.Single, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("krank", ill, DbType.Single, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                ' The key is read after the insert runs and before FinishSelect; on an exception
                ' id keeps its old value.
                id = .GetId()
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try
        End With
    End Sub
#End Region

#Region "Read"
    ''' <summary>
    ''' Expects sess to be positioned on a row by a successful Read; retrieveLocal calls it right
    ''' after that Read.
    ''' </summary>
    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            id = .Value("id", DbType.Int32)
            employeeID = .Value("mitarbeiter_id", DbType.Int32)
            year = .Value("jahr", DbType.Int32)
            oldVacation = .Value("resturlaub_vorjahr", DbType.Single)
            anualVacation = .Value("urlaub_gesamt", DbType.Single)
            plannedVacation = .Value("urlaub_genommen", DbType.Single)
            availableVacation = .Value("urlaub_rest", DbType.Single)
            specialVacation = .Value("sonderurlaub", DbType.Single)
            ill = .Value("krank", DbType.Single)
            ' Derived here and never stored: with 4.5 days carried over and 30 annual days,
            ' completeVacation is 34.5.
            completeVacation = oldVacation + anualVacation
        End With
    End Sub

    ''' <summary>
    ''' Always returns a new object, never Nothing; when no row matches or an exception occurs, its
    ''' fields keep the values clear gave them, and only _hasError tells those two cases apart.
    ''' </summary>
    Public Shared Function retrieveLocal(ByVal _employeeID As Integer, _year As Integer) As CVacationYearData
        Dim res As CVacationYearData

        res = New CVacationYearData
        _hasError = False
        With _session
            Try
                .PrepareSelect("SELECT * FROM urlaubsjahr WHERE mitarbeiter_id=@p1 AND jahr=@p2")
                .AddParam("mitarbeiter_id", _employeeID, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("jahr", _year, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect() Then
                    If .Read() Then
                        ' Passes _session itself, so readData reads the row that this Read just
                        ' moved to.
                        res.readData(_session)
                    End If
                End If
                .FinishSelect()
            Catch ex As Exception
                _hasError = True
                _errMessage = ex.Message
                .AbortSelect()
            End Try
        End With
        Return res
    End Function
#End Region

#Region "Update"
    Public Sub update()
        hasError = False
        With session
            Try
                ' Rewrites all eight data columns of the row with this id; the id parameter is
                ' added last, matching its place in the WHERE clause.
                .PrepareSelect("UPDATE urlaubsjahr SET mitarbeiter_id=@p1, jahr=@p2, resturlaub_vorjahr=@p3, urlaub_gesamt=@p4, urlaub_genommen=@p5, urlaub_rest=@p6, sonderurlaub=@p7, krank=@p8 WHERE id=@p10")
                .AddParam("mitarbeiter_id", employeeID, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("jahr", year, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("resturlaub_vorjahr", oldVacation, DbType.Single, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("urlaub_gesamt", anualVacation, DbType.Single, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("urlaub_genommen", plannedVacation, DbType.Single, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("urlaub_rest", availableVacation, DbType.Single, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("sonderurlaub", specialVacation, DbType.Single, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("krank", ill, DbType.Single, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("id", id, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                .FinishSelect()
            Catch ex As Exception
                hasError = True
                errMessage = ex.Message
                .AbortSelect()
            End Try
        End With
    End Sub
#End Region

#Region "Delete"
    Public Overloads Shared Function remove(ByVal _employeeID As Integer, _year As Integer) As Boolean
        ' Returns True unless an exception occurs, even when no row matched; failures are reported
        ' through the shared _hasError and _errMessage.
        Dim res As Boolean = True

        _hasError = False
        With _session
            Try
                .PrepareSelect("DELETE FROM [urlaubsjahr] WHERE mitarbeiter_id=@p1 AND jahr=@p2")
                .AddParam("mitarbeiter_id", _employeeID, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("jahr", _year, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                .FinishSelect()
            Catch ex As Exception
                _hasError = True
                _errMessage = ex.Message
                .AbortSelect()
                res = False
            End Try
        End With
        Return res
    End Function

    ''' <summary>
    ''' Removes every year row of the employee, with the same result and error rules as the
    ''' two-argument overload.
    ''' </summary>
    Public Overloads Shared Function remove(ByVal _employeeID As Integer) As Boolean
        Dim res As Boolean = True

        _hasError = False
        With _session
            Try
                .PrepareSelect("DELETE FROM [urlaubsjahr] WHERE mitarbeiter_id=@p1")
                .AddParam("mitarbeiter_id", _employeeID, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                .FinishSelect()
            Catch ex As Exception
                _hasError = True
                _errMessage = ex.Message
                .AbortSelect()
                res = False
            End Try
        End With
        Return res
    End Function
#End Region

    ''' <summary>
    ''' Remaining days are carry-over plus annual entitlement minus planned days, for example 4.5 +
    ''' 30 - 12 = 22.5; specialVacation and ill are not part of the result, and it reaches the table
    ''' only through a later insert or update.
    ''' </summary>
    Friend Sub calcRemainingVacation()
        availableVacation = oldVacation + anualVacation - plannedVacation
    End Sub
End Class
