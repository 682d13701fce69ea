''' <summary>
''' Maps one row of the WebNewsSource table, which holds a URL, a feed name, select, title, link,
''' description and change-date strings, a Source number and LastUpdate. The constructor loads by id
''' when __ID is positive and __Source is 0, or through retrieveBySourceID when __Source is nonzero;
''' if that finds no row, the object is left cleared with id 0. insert first fills a zero Source
''' from URL.GetHashCode through createSourceID, which also runs update with the current id, and
''' then adds the row. Assign copies neither id nor LastUpdate. Errors are stored in
''' hasError/errMessage rather than thrown.
''' </summary>
Public Class RSSItem
    Inherits CDbSessionObject

    Private _select As String
    Private _title As String
    Private _link As String
    Private _description As String
    Private _URL As String
    Private _source As Integer
    Private _changeDate As String
    Private _lastUpdate As Date
    Private _name As String

    Protected Shared _tablename As String = "WebNewsSource"
    Protected Shared __session As New CDbSession("rss")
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

    Sub New(Optional ByVal __ID As Integer = 0, Optional ByVal __Source As Integer = 0)
        clear()

        If __Source = 0 And __ID > 0 Then
            Me.id = __ID
            retrieve()
        ElseIf __Source <> 0 Then
            Me.Source = __Source
            Me.retrieveBySourceID()
        End If
    End Sub

    Public Property [Select]() As String
        Get
            Return _select
        End Get
        Set(ByVal value As String)
            _select = value
        End Set
    End Property
    Public Property Title() As String
        Get
            Return _title
        End Get
        Set(ByVal value As String)
            _title = value
        End Set
    End Property
    Public Property Link() As String
        Get
            Return _link
        End Get
        Set(ByVal value As String)
            _link = value
        End Set
    End Property
    Public Property Description() As String
        Get
            Return _description
        End Get
        Set(ByVal value As String)
            _description = value
        End Set
    End Property
    Public Property URL() As String
        Get
            Return _URL
        End Get
        Set(ByVal value As String)
            _URL = value
        End Set
    End Property
    Public Property Source() As Integer
        Get
            Return _source
        End Get
        Set(ByVal value As Integer)
            Me._source = value
        End Set
    End Property
    Public Property ChangeDate() As String
        Get
            Return Me._changeDate
        End Get
        Set(ByVal value As String)
            Me._changeDate = value
        End Set
    End Property
    Public Property LastUpdate() As Date
        Get
            Return Me._lastUpdate
        End Get
        Set(ByVal value As Date)
            Me._lastUpdate = value
        End Set
    End Property
    Public Property Name() As String
        Get
            Return Me._name
        End Get
        Set(ByVal value As String)
            Me._name = value
        End Set
    End Property

    Sub Assign(ByVal instance As SalonpilotPluginInterface.RSSItemTransient)
        With instance
            [Select] = .Select
            Title = .Title
            Link = .Link
            Description = .Description
            URL = .URL
            ChangeDate = .ChangeDate
            Source = .Source
            Name = .Name
        End With
    End Sub

    Public Overrides Sub clear()
        URL = ""
        [Select] = ""
        Title = ""
        Link = ""
        Description = ""
        Source = 0
        ChangeDate = ""
        Name = ""
        LastUpdate = Nothing
    End Sub


#Region "database functions"

    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            id = .Value("id", DbType.Int32)
            Me.Source = .Value("Source", DbType.Int32)
            Me.URL = .Value("RSSURL", DbType.AnsiString)
            Me.Select = .Value("RSSSelect", DbType.AnsiString)
            Me.Title = .Value("RSSTitle", DbType.AnsiString)
            Me.Link = .Value("RSSLink", DbType.AnsiString)
            Me.Description = .Value("RSSDescription", DbType.AnsiString)
            Me.ChangeDate = .Value("RSSChangeDate", DbType.AnsiString)
            Me.Name = .Value("FeedName", DbType.AnsiString)
            Me.LastUpdate = .Value("LastUpdate", DbType.DateTime)
        End With
    End Sub

    Public Sub retrieveBySourceID()
        hasError = False
        With session
            Try
                .PrepareSelect("SELECT * FROM " & Me.tablename & " WHERE (Source= @param)")
                .AddParam("Source", Me.Source, DbType.Int32, DataRowVersion.Original, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                If .Read Then
                    Me.readData(session)
                Else
                    Me.id = 0    ' just set id to 0, no entry found
                    Me.clear()
                End If
                .FinishSelect()
            Catch ex As Exception
                hasError = True
                errMessage = ex.Message
                .AbortSelect()
            End Try
        End With
    End Sub
    Public Shared Function retrieveByURL(ByVal url As String) As RSSItem
        Dim item As RSSItem = Nothing
        _hasError = False
        With _session
            Try
                .PrepareSelect("SELECT * FROM " & _tablename & " WHERE RSSURL=@p1")
                .AddParam("RSSURL", url, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect Then
                    If .Read() Then
                        item = New RSSItem
                        item.readData(_session)
                    End If
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
            End Try
        End With
        Return item
    End Function

    Public Sub insert()
        hasError = False
        With session
            Try
                If (Me.Source = 0) Then
                    Me.createSourceID()
                End If
                .PrepareSelect("INSERT INTO " & Me.tablename & " (Source,RSSURL,RSSSelect,RSSTitle,RSSLink,RSSDescription,RSSChangeDate,FeedName,LastUpdate) VALUES (@p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9)")
                .AddParam("Source", Me.Source, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("RSSURL", Me.URL, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("RSSSelect", Me.Select, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("RSSTitle", Me.Title, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("RSSLink", Me.Link, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("RSSDescription", Me.Description, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("RSSChangeDate", Me.ChangeDate, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("FeedName", Me.Name, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("LastUpdate", dnull(Me.LastUpdate), DbType.DateTime, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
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

    Public Sub createSourceID()
        If (Source = 0) Then
            Source = Me.URL.GetHashCode()
            update()
        End If
    End Sub


    Public Sub update()
        hasError = False
        With session


            Try
                .PrepareSelect("UPDATE " & Me.tablename & " SET Source=@p1, RSSURL=@p2, RSSSelect=@p3, RSSTitle=@p4, RSSLink=@p5, RSSDescription=@p6, RSSChangeDate=@p7,FeedName=@p8,LastUpdate=@p9 WHERE ID=@p30")
                .AddParam("Source", Me.Source, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("RSSURL", Me.URL, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("RSSSelect", Me.Select, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("RSSTitle", Me.Title, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("RSSLink", Me.Link, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("RSSDescription", Me.Description, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("RSSChangeDate", Me.ChangeDate, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("FeedName", Me.Name, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("LastUpdate", dnull(Me.LastUpdate), DbType.DateTime, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("ID", id, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)

                .ExecuteSelect()
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try
        End With


    End Sub

#End Region


End Class
