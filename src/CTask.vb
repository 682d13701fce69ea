' Provides data access on the "termin" connection. Create lazily builds one shared instance, and
' the other methods return the priority and tag lookup lists.
Partial Public Class CTask
    Inherits CDbObjectGeneric

    Private Shared [this] As CTask


    Public Shared Function Create() As CTask
        ' Only a non-Nothing instance is kept, so a failed connection leaves the field empty and a
        ' later call tries again.
        If [this] Is Nothing Then
            [this] = CreateInstance()
        End If
        Return [this]

    End Function


    ''' <summary>
    ''' Each call builds a fresh instance, independent of the cached one returned by Create.
    ''' </summary>
    Public Shared Function CreateInstance() As CTask
        Dim instance As CTask = Nothing
        Dim connection1 As System.Data.OleDb.OleDbConnection = CDatabaseManager.Create().GetConnection("termin", "")
        If connection1 IsNot Nothing Then instance = New CTask(connection1, Nothing)
        Return instance

    End Function


    Public Sub New(ByVal _connection As System.Data.OleDb.OleDbConnection, Optional ByVal _transaction As System.Data.OleDb.OleDbTransaction = Nothing)
        connection = _connection
        transaction = _transaction
    End Sub


    Friend Function GetPrios() As List(Of CLookup)
        Return GetLookupList("prio_lu", "id", "bezeichnung", "")
    End Function


    Friend Function GetTags() As List(Of CLookup)
        Return GetLookupList("aufgaben_tag_lu", "id", "bezeichnung", "")
    End Function

End Class
