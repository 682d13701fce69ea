' Maps one row of the urlaub table, a single vacation period of one employee, onto public fields
' and moves it to and from the database through the statement helpers inherited from
' CDbObjectGeneric. Each operation follows the same sequence: PrepareSelect with the SQL, one
' AddParam per placeholder in placeholder order, ExecuteSelect, then FinishSelect on success or
' AbortSelect in the Catch block. Both constructors take a connection from CDatabaseManager for
' the mitarbeiter database with no transaction, and the id constructor loads the row at once.
' Exceptions are not rethrown: insert, retrieve and update report through hasError, the delete
' methods through their return value, and retrieveList by returning Nothing.
Partial Public Class CVacation
    Inherits CDbObjectGeneric

    ''' <summary>
    ''' Row key used by retrieve, update and delete; insert overwrites it with the new key, and
    ''' clear leaves it unchanged.
    ''' </summary>
    Public id As Integer
    Public employeeID As Integer
    Public vacationFrom As Date
    Public vacationTo As Date
    ''' <summary>
    ''' Held as Decimal but written and read as DbType.Single, so a value such as 0.5 passes through
    ''' a single-precision conversion on each trip.
    ''' </summary>
    Public days As Decimal
    Public vacationSepcial As Boolean
    Public vacationTaken As Boolean
    Public hasError As Boolean
    ''' <summary>
    ''' True after clear and while retrieve finds no row; it becomes False only once a row has been
    ''' copied into the object.
    ''' </summary>
    Friend isEmpty As Boolean

    Public Sub New()
        clear()
        connection = CDatabaseManager.Create.GetConnection("mitarbeiter", "")
        transaction = Nothing
    End Sub

    Public Sub New(ByVal _id As Integer)
        clear()
        connection = CDatabaseManager.Create.GetConnection("mitarbeiter", "")
        transaction = Nothing
        id = _id
        ' retrieve clears first, so if no row matches, the object holds defaults, isEmpty is True
        ' and id still equals _id.
        retrieve()
    End Sub

    ''' <summary>
    ''' Nothing assigned to a value type gives that type's default, so dates become 1/1/0001, days 0
    ''' and both flags False; hasError is reset here as well.
    ''' </summary>
    Public Sub clear()
        employeeID = 0
        vacationFrom = Nothing
        vacationTo = Nothing
        days = Nothing
        vacationSepcial = Nothing
        vacationTaken = Nothing
        isEmpty = True
        hasError = False
    End Sub

    Public Sub insert()
        hasError = False
        Try
            PrepareSelect("INSERT INTO [urlaub] (mitarbeiter_id, urlaub_von, urlaub_bis, tage, sonderurlaub, angetreten) VALUES (@p1,@p2,@p3,@p4,@p5,@p6)")
            AddParam("mitarbeiter_id", employeeID, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("urlaub_von", vacationFrom, DbType.Date, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("urlaub_bis", vacationTo, DbType.Date, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("tage", days, DbType.Single, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("sonderurlaub", vacationSepcial, DbType.Boolean, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("angetreten", vacationTaken, DbType.Boolean, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            ExecuteSelect()
            ' The new key is fetched after the insert has run and before FinishSelect; if anything
            ' throws earlier, id keeps its previous value and hasError is set.
            id = GetId()
            FinishSelect()
        Catch ex As Exception
            hasError = True
            AbortSelect()
        End Try
    End Sub

    Public Sub retrieve()
        clear()
        Try
            PrepareSelect("SELECT * FROM urlaub WHERE id=@p1")
            AddParam("id", id, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            ' If the execute returns False or no row matches, the fields stay as clear left them
            ' and hasError stays False.
            If ExecuteSelect() Then
                If Read() Then
                    id = Value("id", DbType.Int32)
                    employeeID = Value("mitarbeiter_id", DbType.Int32)
                    vacationFrom = Value("urlaub_von", DbType.Date)
                    vacationTo = Value("urlaub_bis", DbType.Date)
                    days = Value("tage", DbType.Single)
                    vacationSepcial = Value("sonderurlaub", DbType.Boolean)
                    vacationTaken = Value("angetreten", DbType.Boolean)
                    isEmpty = False
                End If
            End If
            FinishSelect()
        Catch ex As Exception
            hasError = True
            AbortSelect()
        End Try
    End Sub

    Public Function retrieveList(ByVal _employeeID As Integer, ByVal _year As Integer) As List(Of CVacation)
        Dim lst As List(Of CVacation) = Nothing
        Dim item As CVacation
        ' New Date throws for a year outside 1 to 9999; this runs before the Try, so that
        ' exception reaches the caller.
        Dim yearFrom As Date = New Date(_year, 1, 1)
        Dim yearTo As Date = New Date(_year, 12, 31)

        Try
            ' Overlap test: a period is returned if it ends on or after 1 January and starts on or
            ' before 31 December, so 27 Dec 2023 to 3 Jan 2024 appears in the lists for both 2023
            ' and 2024.
            PrepareSelect("SELECT * FROM urlaub WHERE mitarbeiter_id=@p1 AND urlaub_bis>=@p2 AND urlaub_von<=@p3")
            AddParam("mitarbeiter_id", _employeeID, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("urlaub_bis", yearFrom, DbType.Date, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("urlaub_von", yearTo, DbType.Date, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            If ExecuteSelect() Then
                ' The list exists only after a successful execute, so the caller gets Nothing on
                ' an exception or a failed execute, and an empty list when no rows match.
                lst = New List(Of CVacation)
                While Read()
                    ' Each item goes through the parameterless constructor and so gets its own
                    ' connection; its fields are filled from the current row without another
                    ' query.
                    item = New CVacation
                    item.id = Value("id", DbType.Int32)
                    item.employeeID = Value("mitarbeiter_id", DbType.Int32)
                    item.vacationFrom = Value("urlaub_von", DbType.Date)
                    item.vacationTo = Value("urlaub_bis", DbType.Date)
                    item.days = Value("tage", DbType.Single)
                    item.vacationSepcial = Value("sonderurlaub", DbType.Boolean)
                    item.vacationTaken = Value("angetreten", DbType.Boolean)
                    item.isEmpty = False
                    lst.Add(item)
                End While
            End If
            FinishSelect()
        Catch ex As Exception
            AbortSelect()
        End Try
        Return lst
    End Function

    Public Sub update()
        hasError = False

        Try
            ' Overwrites all six data columns from the current fields, so load the row or set
            ' every field before calling.
            PrepareSelect("UPDATE urlaub SET mitarbeiter_id=@p1, urlaub_von=@p2, urlaub_bis=@p3, tage=@p4, sonderurlaub=@p5, angetreten=@p6 WHERE id=@p7")
            AddParam("mitarbeiter_id", employeeID, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("urlaub_von", vacationFrom, DbType.Date, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("urlaub_bis", vacationTo, DbType.Date, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("tage", days, DbType.Single, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("sonderurlaub", vacationSepcial, DbType.Boolean, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("angetreten", vacationTaken, DbType.Boolean, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("id", id, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            ExecuteSelect()
            FinishSelect()
        Catch ex As Exception
            hasError = True
            AbortSelect()
        End Try
    End Sub

    Public Function delete() As Boolean
        ' Returns True unless an exception occurs, including when no row had this id; hasError is
        ' not touched.
        Dim res As Boolean = True

        Try
            PrepareSelect("DELETE FROM [urlaub] WHERE id=@p1")
            AddParam("id", id, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            ExecuteSelect()
            FinishSelect()
        Catch ex As Exception
            AbortSelect()
            res = False
        End Try
        Return res
    End Function

    Public Function deleteAllOfEmployee() As Boolean
        Dim res As Boolean = True

        Try
            ' Filters on the employeeID field rather than id, so employeeID must be set first;
            ' every vacation row of that employee is removed.
            PrepareSelect("DELETE FROM [urlaub] WHERE mitarbeiter_id=@p1")
            AddParam("mitarbeiter_id", employeeID, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            ExecuteSelect()
            FinishSelect()
        Catch ex As Exception
            AbortSelect()
            res = False
        End Try
        Return res
    End Function

End Class
