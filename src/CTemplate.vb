' Saves Word and email templates to a database through one shared instance of this class. Create
' builds that instance on first use with a connection named templates and caches it. If no
' connection comes back, nothing is cached and the next call tries again. Every write method
' follows the same steps: PrepareSelect with a parameterized SQL statement, one AddParam per
' placeholder in placeholder order, ExecuteSelect, then FinishSelect. The two nested classes only
' hold field values, and each field maps to a table column.
Partial Public Class CTemplate
    Inherits CDbObjectGeneric

    ''' <summary>
    ''' Cached instance handed out by Create; it stays Nothing until a connection has been obtained.
    ''' </summary>
    Private Shared [this] As CTemplate

    ''' <summary>
    ''' Returns Nothing instead of an object without a connection when the database manager yields
    ''' none, so callers of Create must check for Nothing.
    ''' </summary>
    Public Shared Function CreateInstance() As CTemplate
        Dim result As CTemplate = Nothing
        Dim connection As OleDb.OleDbConnection = CDatabaseManager.Create.GetConnection("templates", "")
        If Not connection Is Nothing Then
            result = New CTemplate(connection, Nothing)
        End If
        Return result
    End Function

    ''' <summary>
    ''' The transaction defaults to Nothing, so statements run outside a transaction unless one is
    ''' passed in.
    ''' </summary>
    Public Sub New(ByVal _connection As OleDb.OleDbConnection, Optional ByVal _transaction As OleDb.OleDbTransaction = Nothing)
        MyBase.New()

        connection = _connection
        transaction = _transaction
    End Sub

    Public Shared Function Create() As CTemplate
        If [this] Is Nothing Then
            [this] = CreateInstance()
        End If
        Return [this]
    End Function

    ''' <summary>
    ''' Maps to the Word table: description to beschreibung, filename to word_template,
    ''' optionalMessage to inhalt, subject to betreff.
    ''' </summary>
    Public Class CWordTemplate
        Public description As String
        Public filename As String
        Public optionalMessage As String
        Public subject As String
    End Class

    ''' <summary>
    ''' Maps to the Email table: description to beschreibung, message to inhalt, subject to betreff;
    ''' there is no file name column.
    ''' </summary>
    Public Class CEmailTemplate
        Public description As String
        Public message As String
        Public subject As String
    End Class

    Friend Sub AddWordTemplate(ByVal Value As CWordTemplate)

        PrepareSelect("INSERT INTO Word (beschreibung, word_template, inhalt, betreff) VALUES (@Param1, @Param2, @Param3, @Param4)")

        ' The AddParam calls must follow the placeholder order in the SQL, because OleDb binds
        ' parameters by position, not by name; the first argument names the matching column.
        AddParam("beschreibung", Value.description, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
        AddParam("word_template", Value.filename, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
        AddParam("inhalt", Value.optionalMessage, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
        AddParam("betreff", Value.subject, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)

        ' ExecuteSelect runs the INSERT despite its name, and FinishSelect follows it here as in
        ' every method of this class.
        ExecuteSelect()

        FinishSelect()

    End Sub

    Friend Sub UpdateWordTemplate(ByVal Value As CWordTemplate, ByVal id As Integer)
        Dim sqlCmd As String

        sqlCmd = "UPDATE Word SET beschreibung=@param1, word_template=@param2, inhalt=@param3, betreff=@param4 WHERE (id=@param5)"

        PrepareSelect(sqlCmd)

        AddParam("beschreibung", Value.description, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
        AddParam("word_template", Value.filename, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
        AddParam("inhalt", Value.optionalMessage, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
        AddParam("betreff", Value.subject, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
        ' The id goes last because its placeholder is the last one, in the WHERE clause; an id
        ' that matches no row leaves the table unchanged.
        AddParam("id", id, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)

        ExecuteSelect()

        FinishSelect()
    End Sub

    Friend Sub AddEmailTemplate(ByVal Value As CEmailTemplate)

        ' The message is stored in inhalt, the same column the Word table uses for
        ' optionalMessage.
        PrepareSelect("INSERT INTO Email (beschreibung, inhalt, betreff) VALUES (@Param1, @Param2, @Param3)")

        AddParam("beschreibung", Value.description, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
        AddParam("inhalt", Value.message, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
        AddParam("betreff", Value.subject, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)

        ExecuteSelect()

        FinishSelect()
    End Sub

    Friend Sub UpdateEmailTemplate(ByVal Value As CEmailTemplate, ByVal id As Integer)
        Dim sqlCmd As String

        sqlCmd = "UPDATE Email SET beschreibung=@param1, inhalt=@param2, betreff=@param3 WHERE (id=@param4)"

        PrepareSelect(sqlCmd)

        AddParam("beschreibung", Value.description, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
        AddParam("inhalt", Value.message, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
        AddParam("betreff", Value.subject, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
        ' As in the Word update, the id is bound last to fill the WHERE placeholder @param4.
        AddParam("id", id, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)

        ExecuteSelect()

        FinishSelect()
    End Sub

End Class
