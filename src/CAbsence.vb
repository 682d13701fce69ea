' Maps one employee absence record to a row of the fehlzeit_mitarbeiter table and moves it between
' this object's public fields and the database. Every database method follows the same sequence
' from the base class: PrepareSelect with the SQL, AddParam once for each placeholder,
' ExecuteSelect, then FinishSelect on success or AbortSelect in the catch block. Errors are caught
' and never rethrown. Callers must check hasError, the Boolean result, or a Nothing list instead.
' The instance constructors fetch a connection, so the object must be built before any query runs.
Option Strict On
Option Explicit On

Public Class CAbsence
    Inherits CDbObjectGeneric
    ''' <summary>
    ''' Primary key. insert fills it from GetId, and retrieve, update and delete use it as their
    ''' WHERE value.
    ''' </summary>
    Public id As Integer
    Public employeeID As Integer
    Public absenceFrom As Date
    Public absenceTo As Date
    ''' <summary>
    ''' Decimal here, but it is written as DbType.Single and read back through CDec, so values
    ''' beyond Single precision can come back rounded.
    ''' </summary>
    Public days As Decimal
    ''' <summary>
    ''' Stored as a Byte in the grund column. CType on read accepts any byte, even one with no named
    ''' member.
    ''' </summary>
    Public reason As AbsenceReason
    ''' <summary>
    ''' Set to True whenever insert, retrieve or update catches an exception. clear, insert and
    ''' update reset it, but retrieve does not.
    ''' </summary>
    Public hasError As Boolean

    ''' <summary>
    ''' Stays True after clear until retrieve or retrieveList fills the object from a row. Callers
    ''' use it to tell a missing id from a loaded record.
    ''' </summary>
    Friend isEmpty As Boolean

    Enum AbsenceReason As Byte
        vacationPayed = 0
        vacationNotPayed = 1
        illExcused = 2
        illNotExcused = 3
        specialLeave = 4
        overtime = 5
    End Enum

    Sub New()
        clear()
        connection = CDatabaseManager.Create().GetConnection("mitarbeiter", "")
        transaction = Nothing
    End Sub

    ''' <summary>
    ''' Loads the row with the given id at once. If no row matches, the fields keep their cleared
    ''' defaults and isEmpty stays True.
    ''' </summary>
    Sub New(ByVal _id As Integer)
        clear()
        connection = CDatabaseManager.Create().GetConnection("mitarbeiter", "")
        transaction = Nothing
        id = _id
        retrieve()
    End Sub

    Sub clear()
        employeeID = 0
        absenceFrom = Date.MinValue
        absenceTo = Date.MinValue
        days = 0D
        reason = AbsenceReason.vacationPayed
        isEmpty = True
        hasError = False
    End Sub

    Sub insert()
        hasError = False
        Try
            ' The @p1 to @p5 placeholders are matched by the order of the AddParam calls, so the
            ' parameters must be added in exactly the column order listed here.
            PrepareSelect("INSERT INTO [fehlzeit_mitarbeiter] (mitarbeiter_id, abwesend_von, abwesend_bis, tage_abwesend, grund) VALUES (@p1,@p2,@p3,@p4,@p5)")
            AddParam("mitarbeiter_id", employeeID, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("abwesend_von", absenceFrom, DbType.Date, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("abwesend_bis", absenceTo, DbType.Date, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("tage_abwesend", days, DbType.Single, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("grund", reason, DbType.Byte, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)

            ExecuteSelect()

            ' The new key is read after the insert runs and before FinishSelect ends this
            ' statement's sequence. On failure id keeps its previous value.
            id = GetId()

            FinishSelect()
        Catch ex As Exception
            hasError = True
            AbortSelect()
        End Try
    End Sub


    Sub retrieve()
        Try
            PrepareSelect("SELECT * FROM fehlzeit_mitarbeiter WHERE id=@p1")
            AddParam("id", id, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            If ExecuteSelect() Then
                ' Only the first matching row is read, and id is unique, so at most one row
                ' applies.
                If Read() Then
                    id = CInt(Value("id", DbType.Int32))
                    employeeID = CInt(Value("mitarbeiter_id", DbType.Int32))
                    absenceFrom = CDate(Value("abwesend_von", DbType.Date))
                    absenceTo = CDate(Value("abwesend_bis", DbType.Date))
                    days = CDec(Value("tage_abwesend", DbType.Single))
                    reason = CType(Value("grund", DbType.Byte), AbsenceReason)
                    isEmpty = False
                End If
            End If
            FinishSelect()
        Catch ex As Exception
            hasError = True
            AbortSelect()
        End Try
    End Sub

    Function retrieveList(ByVal _employeeID As Integer, _
                          ByVal _year As Integer) As List(Of CAbsence)
        Dim list As List(Of CAbsence) = Nothing
        ' For year Y the window is Y-01-01 to Y-12-31. An absence must both start and end inside
        ' that window, so one running from late December into January belongs to neither year.
        Dim dateFrom As New Date(_year, 1, 1)
        Dim dateTo As New Date(_year, 12, 31)
        Try
            PrepareSelect("SELECT * FROM fehlzeit_mitarbeiter WHERE mitarbeiter_id=@p1 AND " & _
                           "abwesend_von>=@p2 AND abwesend_bis<=@p3")
            AddParam("mitarbeiter_id", _employeeID, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("abwesend_von", dateFrom, DbType.Date, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("abwesend_bis", dateTo, DbType.Date, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            ' The result is Nothing when the query does not execute or throws before this point.
            ' It is an empty list when no rows match. If an exception hits mid-loop, the rows
            ' already added are returned.
            If ExecuteSelect() Then
                list = New List(Of CAbsence)
                Dim absence As CAbsence
                While Read()
                    ' Each item is a fully constructed CAbsence with its own connection, so it can
                    ' call update or delete directly.
                    absence = New CAbsence
                    absence.id = CInt(Value("id", DbType.Int32))
                    absence.employeeID = CInt(Value("mitarbeiter_id", DbType.Int32))
                    absence.absenceFrom = CDate(Value("abwesend_von", DbType.Date))
                    absence.absenceTo = CDate(Value("abwesend_bis", DbType.Date))
                    absence.days = CDec(Value("tage_abwesend", DbType.Single))
                    absence.reason = CType(Value("grund", DbType.Byte), AbsenceReason)
                    absence.isEmpty = False

                    list.Add(absence)
                End While
            End If
            FinishSelect()
        Catch ex As Exception
            AbortSelect()
        End Try
        Return list
    End Function

    ''' <summary>
    ''' Overwrites every column of the row whose key is id. The id must already be set, either by
    ''' retrieve or by insert.
    ''' </summary>
    Sub update()
        hasError = False
        Try
            PrepareSelect("UPDATE fehlzeit_mitarbeiter SET " & _
                          "mitarbeiter_id=@p1, " & _
                          "abwesend_von=@p2, " & _
                          "abwesend_bis=@p3, " & _
                          "tage_abwesend=@p4, " & _
                          "grund=@p5 " & _
                          "WHERE id=@p6")

            AddParam("mitarbeiter_id", employeeID, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("abwesend_von", absenceFrom, DbType.Date, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("abwesend_bis", absenceTo, DbType.Date, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("tage_abwesend", days, DbType.Single, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("grund", reason, DbType.Byte, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            AddParam("id", id, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)

            ExecuteSelect()
            FinishSelect()
        Catch ex As Exception
            hasError = True
            AbortSelect()
        End Try
    End Sub

    ''' <summary>
    ''' Returns False only when an exception is caught. A delete that matches no row still returns
    ''' True.
    ''' </summary>
    Function delete() As Boolean
        Dim result As Boolean = True
        Try
            PrepareSelect("DELETE FROM [fehlzeit_mitarbeiter] WHERE id=@p1")
            AddParam("id", id, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            ExecuteSelect()
            FinishSelect()
        Catch ex As Exception
            AbortSelect()
            result = False
        End Try
        Return result
    End Function

    ''' <summary>
    ''' Filters on the employeeID field rather than id, so set employeeID first. An instance left at
    ''' 0 after clear targets rows with mitarbeiter_id 0.
    ''' </summary>
    Function deleteAllOfEmployee() As Boolean
        Dim result As Boolean = True
        Try
            PrepareSelect("DELETE FROM [fehlzeit_mitarbeiter] WHERE mitarbeiter_id=@p1")
            AddParam("mitarbeiter_id", employeeID, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            ExecuteSelect()
            FinishSelect()
        Catch ex As Exception
            AbortSelect()
            result = False
        End Try
        Return result
    End Function
End Class
