' Wraps the preisliste_lu lookup table on the "service" connection, adding entries by bezeichnung
' and removing them by id.
Imports System.Data.OleDb
Public Class CPriceList
    Inherits CDbObjectGeneric

    ''' <summary>
    ''' Shared instance returned by Create.
    ''' </summary>
    Protected Shared this As CPriceList

    ''' <summary>
    ''' Builds the instance on the first call and returns the same one afterwards. If no connection
    ''' was available it stays Nothing, and the next call tries again.
    ''' </summary>
    Public Overloads Shared Function Create() As CPriceList
        If this Is Nothing Then
            this = CreateInstance()
        End If
        Return this
    End Function
    Public Overloads Shared Function CreateInstance() As CPriceList
        Dim _this As CPriceList = Nothing
        Dim connection As OleDb.OleDbConnection = CDatabaseManager.Create.GetConnection("service", "")
        If connection IsNot Nothing Then _this = New CPriceList(connection, Nothing)
        Return _this
    End Function

    Public Sub New(ByVal _connection As OleDbConnection, Optional _transaction As OleDbTransaction = Nothing)
        Me.connection = _connection
        Me.transaction = _transaction
    End Sub

    ''' <summary>
    ''' Returns the id of the new row, or 0 when anything throws, because the exception is caught
    ''' and only the statement is aborted.
    ''' </summary>
    Friend Function Add(ByVal value As String) As Integer
        Dim id As Integer = 0
        Try
            PrepareSelect("INSERT INTO preisliste_lu (bezeichnung) VALUES (@p1)")
            AddParam("bezeichnung", value, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            ExecuteSelect()
            id = GetId()
            FinishSelect()
        Catch ex As Exception
            AbortSelect()
        End Try
        Return id
    End Function
    ''' <summary>
    ''' Unlike Add, this lets exceptions reach the caller.
    ''' </summary>
    Friend Sub Remove(ByVal id As Integer)
        PrepareSelect("DELETE FROM preisliste_lu WHERE id=@p1")
        AddParam("id", id, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True)
        ExecuteSelect()
        FinishSelect()
    End Sub

End Class
