''' <summary>
''' E-mail template stored in table Email ("templates"), edited in MdiEmailTemplate.
''' </summary>
Public Class CEmailTemplate
    Inherits CDbSessionObject

    Public description As String
    Public subject As String
    Public content As String

    ''' <summary>
    ''' One session object shared by every template instance; the session and tablename overrides
    ''' hand it and the table Email to the base class, and insert and update run their statements on
    ''' it.
    ''' </summary>
    Friend Shared _session As New CDbSession("templates")

    Public Sub New()
        clear()
    End Sub

    Protected Overrides ReadOnly Property session() As CDbSession
        Get
            Return _session
        End Get
    End Property

    Protected Overrides ReadOnly Property tablename() As String
        Get
            Return "Email"
        End Get
    End Property

    ''' <summary>
    ''' Takes over all fields of the other template, its id included.
    ''' </summary>
    Public Sub assign(ByVal other As CEmailTemplate)
        ' The id is taken over as well, so a later update on this object writes the other
        ' template's row, not a row of its own.
        id = other.id
        description = other.description
        subject = other.subject
        content = other.content
    End Sub

    ''' <summary>
    ''' The clone has no id, so inserting it creates a new row.
    ''' </summary>
    Public Overrides Function clone() As CDbSessionObject
        Dim c As New CEmailTemplate
        c.description = description
        c.subject = subject
        c.content = content
        Return c
    End Function

    ''' <summary>
    ''' The error state is reset too, so a cleared object no longer reports a failure from an
    ''' earlier insert or update.
    ''' </summary>
    Public Overrides Sub clear()
        id = 0
        description = ""
        subject = ""
        content = ""
        hasError = False
        errMessage = ""
    End Sub

    ''' <summary>
    ''' Maps the columns beschreibung, betreff and inhalt of the row sess currently stands on to
    ''' description, subject and content.
    ''' </summary>
    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            id = .Value("id", DbType.Int32)
            description = .Value("beschreibung", DbType.AnsiString)
            subject = .Value("betreff", DbType.AnsiString)
            content = .Value("inhalt", DbType.AnsiString)
        End With
    End Sub

    Public Sub insert()
        ' Cleared first so hasError reflects only this call; on failure errMessage holds the
        ' exception text.
        hasError = False
        With session
            Try
                ' The parameters bind by position to @p1..@p4, so the AddParam calls must follow
                ' the column order; datum is set to today only here, and update leaves it
                ' unchanged.
                .PrepareSelect("INSERT INTO Email (beschreibung, betreff, inhalt, datum) VALUES (@p1, @p2, @p3, @p4)")
                .AddParam("beschreibung", description, DbType.AnsiString, DataRowVersion.Current, System.Data.OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("betreff", subject, DbType.AnsiString, DataRowVersion.Current, System.Data.OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("inhalt", content, DbType.AnsiString, DataRowVersion.Current, System.Data.OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("datum", Today, DbType.Date, DataRowVersion.Current, System.Data.OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                ' The id GetId reports becomes this template's id, so a following update targets
                ' the row just inserted.
                id = .GetId()
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try
        End With
    End Sub

    Public Sub update()
        hasError = False
        With session
            Try
                ' The id is added last because it binds to @p4 in the WHERE clause; reordering the
                ' AddParam calls would write values into the wrong columns or match the wrong row.
                .PrepareSelect("UPDATE Email SET beschreibung=@p1, betreff=@p2, inhalt=@p3 WHERE id=@p4")
                .AddParam("beschreibung", description, DbType.AnsiString, DataRowVersion.Current, System.Data.OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("betreff", subject, DbType.AnsiString, DataRowVersion.Current, System.Data.OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("inhalt", content, DbType.AnsiString, DataRowVersion.Current, System.Data.OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("id", id, DbType.Int32, DataRowVersion.Current, System.Data.OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try
        End With
    End Sub

End Class
