' Provides data access on the "system" database connection. Create lazily builds one shared
' instance, while CreateInstance makes a fresh one. Lookup lists come from GetLookupList, and
' ticket paper sizes are read from bondruck_lu.
Partial Public Class CSystem
    Inherits CDbObjectGeneric

    Private Shared [this] As CSystem


    Public Shared Function Create() As CSystem
        ' If no connection is available, CreateInstance returns Nothing. The field then stays
        ' empty and the next Create call tries again.
        If [this] Is Nothing Then
            [this] = CreateInstance()
        End If
        Return [this]

    End Function


    ''' <summary>
    ''' Unlike Create, this returns a new instance on each call. It returns Nothing when no
    ''' connection is obtained.
    ''' </summary>
    Public Shared Function CreateInstance() As CSystem
        Dim instance As CSystem = Nothing
        Dim connection1 As System.Data.OleDb.OleDbConnection = CDatabaseManager.Create().GetConnection("system", "")
        If connection1 IsNot Nothing Then instance = New CSystem(connection1, Nothing)
        Return instance

    End Function


    Public Sub New(ByVal _connection As System.Data.OleDb.OleDbConnection, Optional ByVal _transaction As System.Data.OleDb.OleDbTransaction = Nothing)
        connection = _connection
        transaction = _transaction
    End Sub


    Friend Function GetSexLU() As List(Of CLookup)
        Return GetLookupList("geschlecht_lu", "id", "beschreibung", "")
    End Function


    ''' <summary>
    ''' Unlike GetSexLU, this passes sort_id as the fourth argument.
    ''' </summary>
    Friend Function GetFilterLU() As List(Of CLookup)
        Return GetLookupList("customer_filter_lu", "id", "bezeichnung", "sort_id")
    End Function


    ''' <summary>
    ''' Returns a PaperSize with id 0 and zero width and height when no row matches. The same
    ''' happens when the query throws, since the exception is swallowed after AbortSelect.
    ''' </summary>
    Friend Function GetTicketPaperSize(ByVal id As Integer) As PaperSize
        Dim psize As New PaperSize
        Try
            PrepareSelect("SELECT * FROM bondruck_lu WHERE id=@p1")
            AddParam("id", id, System.Data.DbType.Int32, System.Data.DataRowVersion.Original, System.Data.OleDb.OleDbType.Error, System.Data.ParameterDirection.Input, True)
            If ExecuteSelect() Then
                ' Only the first row is read into the result.
                If Read() Then
                    psize.id = id
                    psize.caption = CStr(Value("bezeichnung", "String"))
                    psize.width = CInt(Value("breite_mm", "Int32"))
                    psize.height = CInt(Value("laenge_mm", "Int32"))
                End If
            End If
            FinishSelect()
        Catch ex As Exception
            AbortSelect()
        End Try
        Return psize
    End Function


End Class
