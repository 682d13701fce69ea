''' <summary>
''' Maps one row of the WebNewsItem table, using a default CDbSession built with "rss" unless
''' another session is passed to ConnectToSession. readData copies the current row into the public
''' fields, and insert writes them back and takes the new id from the session. ExistLink reports
''' whether any row already has the given Link, and remove deletes a row by id. Errors are caught
''' and kept in hasError/errMessage, or in the shared _hasError/_errMessage for shared members. The
''' parameterless constructor does not call clear, so string fields stay Nothing until clear or
''' readData runs.
''' </summary>
Public Class CWebNewsItem
    Inherits CDbSessionObject

    Public WebNewsSourceID As Integer
    Public Link As String
    Public Title As String
    Public ArticleDescription As String
    Public Updated As Date
    Public MessageRead As Boolean

    Protected Shared _tablename As String = "WebNewsItem"
    Protected Shared __session As New CDbSession("rss")
    Public Sub New()

    End Sub
    Friend Shared _connectedSession As CDbSession = Nothing
    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub
    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub
    Friend Shared ReadOnly Property _session As CDbSession
        Get
            If _connectedSession IsNot Nothing Then
                Return _connectedSession
            Else
                Return __session
            End If
        End Get
    End Property
    Protected Overrides ReadOnly Property session As CDbSession
        Get
            Return _session
        End Get
    End Property
    Protected Overrides ReadOnly Property tablename As String
        Get
            Return _tablename
        End Get
    End Property


    Public Overrides Sub clear()
        WebNewsSourceID = 0
        Link = ""
        Title = ""
        ArticleDescription = ""
        Updated = Nothing
        MessageRead = False
    End Sub

    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            id = .Value("id", DbType.Int32)
            WebNewsSourceID = .Value("WebNewsSourceID", DbType.Int32)
            Link = .Value("Link", DbType.AnsiString)
            Title = .Value("Title", DbType.AnsiString)
            ArticleDescription = .Value("ArticleDescription", DbType.AnsiString)
            Updated = .Value("Updated", DbType.DateTime)
            MessageRead = .Value("MessageRead", DbType.Boolean)
        End With
    End Sub

    Public Sub insert()
        hasError = False
        With session
            Try

                .PrepareSelect("INSERT INTO " & tablename & " (WebNewsSourceID,Link,Title,ArticleDescription,Updated,MessageRead) VALUES (@p1, @p2, @p3, @p4, @p5, @p6)")
                .AddParam("WebNewsSourceID", Me.WebNewsSourceID, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("Link", Me.Link, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("Title", Me.Title, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("ArticleDescription", Me.ArticleDescription, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("Updated", Me.Updated, DbType.DateTime, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("MessageRead", Me.MessageRead, DbType.Boolean, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                id = .GetId
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try
        End With
    End Sub

    Public Shared Function ExistLink(ByVal link As String) As Boolean
        Dim ret As Boolean = False
        _hasError = False
        With _session
            Try
                .PrepareSelect("SELECT * FROM " & _tablename & " WHERE Link=@p1")
                .AddParam("Link", link, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect Then
                    If .Read Then
                        ret = True
                    End If
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
            End Try
        End With
        Return ret
    End Function

    Public Shared Sub remove(ByVal _id As Integer)
        _hasError = False
        With _session
            Try
                .PrepareSelect("DELETE FROM [" & _tablename & "] WHERE (id = @param)")
                .AddParam("id", _id, DbType.Int32, DataRowVersion.Original, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
            End Try
        End With
    End Sub


End Class
