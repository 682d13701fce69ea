Public Class CManufacturer
    Inherits CDbObjectGeneric

    '###########################################################################################
    ' Singleton
    '###########################################################################################
    Protected Shared [this] As CManufacturer
    Public Shared Function Create() As CManufacturer
        ' When CreateInstance returned Nothing because no connection was available, the shared
        ' field stays Nothing, so the next Create tries again instead of keeping the failure.
        If [this] Is Nothing Then
            [this] = CreateInstance()
        End If
        Return [this]
    End Function

    Public Shared Function CreateInstance() As CManufacturer
        Dim retval As CManufacturer = Nothing
        Dim connection As OleDb.OleDbConnection = CDatabaseManager.Create.GetConnection("artikel", "")
        If connection IsNot Nothing Then retval = New CManufacturer(connection, Nothing)
        Return retval
    End Function
    '###########################################################################################
    ' Singleton END
    '###########################################################################################

    Public Sub New(ByVal [_connection] As OleDb.OleDbConnection,
                   Optional ByVal [_transaction] As OleDb.OleDbTransaction = Nothing)
        connection = [_connection]
        transaction = [_transaction]
    End Sub


    ''' <summary>
    ''' Herstellereintrag hinzufügen
    ''' </summary>
    Friend Function AddManufacturer(ByVal value As String) As Integer
        Dim retval As Integer = 0
        Try
            PrepareSelect("INSERT INTO hersteller (herstellername) VALUES (@p1)")
            AddParam("herstellername", value, Data.DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            ExecuteSelect()
            ' GetID is called after ExecuteSelect and before FinishSelect, while the insert
            ' statement is still open.
            retval = GetID()
            FinishSelect()
        Catch e As Exception
            ' Any exception during the insert is caught here and the statement is aborted, so the
            ' caller gets 0 whenever the row could not be added.
            AbortSelect()
        End Try
        Return retval
    End Function


    ''' <summary>
    ''' Hersteller entfernen
    ''' </summary>
    Friend Sub RemoveManufacturer(ByVal id As Integer)
        PrepareSelect("DELETE FROM hersteller WHERE id=@p1")
        AddParam("id", id, Data.DbType.Int32, DataRowVersion.Original, OleDb.OleDbType.Error, ParameterDirection.Input, True)
        ExecuteSelect()
        FinishSelect()
    End Sub

    ''' <summary>
    ''' Hersteller-ID nach Herstellername holen
    ''' </summary>
    Friend Function GetIDByName(ByVal name As String) As Integer
        ' Stays 0 when ExecuteSelect reports no result, so 0 means the name was not found.
        Dim retval As Integer = 0
        PrepareSelect("SELECT id FROM hersteller WHERE herstellername=@p1")
        AddParam("herstellername", name, Data.DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
        If ExecuteSelect() Then
            Read()
            retval = CInt(Value("id"))
        End If
        FinishSelect()
        Return retval
    End Function

    ''' <summary>
    ''' Herstellername nach ID holen
    ''' </summary>
    Friend Function GetNameByID(ByVal id As Integer) As String
        ' CInt(0) assigned to a String gives "0", which is what the caller receives when
        ' ExecuteSelect reports no row for id.
        Dim retval As String = CInt(0)
        PrepareSelect("SELECT herstellername FROM hersteller WHERE id=@p1")
        AddParam("id", id, Data.DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
        If ExecuteSelect() Then
            Read()
            retval = CStr(Value("herstellername"))
        End If
        FinishSelect()
        Return retval
    End Function

End Class
