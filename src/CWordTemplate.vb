' Holds one row of the Word table (description, subject, content, template text and a date) and
' moves it to and from the database through a CDbSession. Instance methods reach the database
' through the session property. That property returns the session given to ConnectToSession, if
' one is set, and otherwise the class's own "templates" session. The connected session is a shared
' field, so it applies to every instance until DisconnectFromSession clears it. retrieveList
' always uses the class's own session. Database errors are caught rather than thrown: they set
' hasError and errMessage, or the shared _hasError and _errMessage in retrieveList.
Imports System.Collections.Generic
Imports sp_tool
Imports calrodex.sms_pro_commonDataSet
Public Class CWordTemplate
    Inherits CDbSessionObject

    Public description As String
    Public subject As String
    Public content As String
    Public creationDate As Date
    Public wordTemplate As String

    ''' <summary>
    ''' True after clear and set to False only when the fields are filled from a database row, in
    ''' readData or retrieveList.
    ''' </summary>
    Friend isEmpty As Boolean
    ''' <summary>
    ''' Shared by all instances. retrieveList always uses it, and instance methods use it whenever
    ''' no connected session is set.
    ''' </summary>
    Friend Shared _session As New CDbSession("templates")
    Friend Shared _connectedSession As CDbSession = Nothing

    ''' <summary>
    ''' Only the reference is stored, so later calls on the caller's session object affect every
    ''' instance until DisconnectFromSession.
    ''' </summary>
    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub

    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub

    Public Sub New()
        clear()
    End Sub

    ''' <summary>
    ''' Clears first so every field has a default, then sets id before retrieve so the load can use
    ''' it.
    ''' </summary>
    Public Sub New(ByVal _id As Integer)
        clear()

        id = _id
        retrieve()
    End Sub
    ''' <summary>
    ''' The copy gets no id, so it stays a new record until insert. Its date is the current
    ''' GlobalCache time, not the source's date.
    ''' </summary>
    Public Overrides Function clone() As CDbSessionObject
        Dim c As New CWordTemplate
        c.description = description
        c.subject = subject
        c.content = content
        c.wordTemplate = wordTemplate
        c.creationDate = GlobalCache.Now
        Return c
    End Function

    ''' <summary>
    ''' creationDate = Nothing gives Date.MinValue in Visual Basic. id is not reset here.
    ''' </summary>
    Public Overrides Sub clear()
        description = ""
        subject = ""
        content = ""
        wordTemplate = ""
        creationDate = Nothing

        isEmpty = True
        hasError = False
    End Sub

    Public Sub insert()
        hasError = False
        Dim dbsession As CDbSession = session

        Try
            dbsession.PrepareSelect("INSERT INTO Word (beschreibung, betreff, inhalt, word_template, datum) VALUES (@p1,@p2,@p3,@p4,@p5)")
            dbsession.AddParam("beschreibung", description, DbType.AnsiString, DataRowVersion.Current, System.Data.OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            dbsession.AddParam("betreff", subject, DbType.AnsiString, DataRowVersion.Current, System.Data.OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            dbsession.AddParam("inhalt", content, DbType.AnsiString, DataRowVersion.Current, System.Data.OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            dbsession.AddParam("word_template", wordTemplate, DbType.AnsiString, DataRowVersion.Current, System.Data.OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            ' The stored date is always the insert day. creationDate in memory is not
            ' written here; it is set to that day after a successful insert.
            Dim insertDate As Date = Today
            dbsession.AddParam("datum", insertDate, DbType.Date, DataRowVersion.Current, System.Data.OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)

            dbsession.ExecuteSelect()

            ' The new id is read while the statement is still open, before FinishSelect releases
            ' it.
            id = dbsession.GetId()
            creationDate = insertDate
            dbsession.FinishSelect()

        Catch ex As Exception
            hasError = True
            errMessage = ex.Message

            dbsession.AbortSelect()
        End Try

    End Sub
    ''' <summary>
    ''' Maps the German column names to the fields. retrieveList repeats this mapping, so a column
    ''' change must be made in both places.
    ''' </summary>
    Public Overloads Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            id = .Value("id", DbType.Int32)

            description = .Value("beschreibung", DbType.AnsiString)
            subject = .Value("betreff", DbType.AnsiString)
            content = .Value("inhalt", DbType.AnsiString)
            wordTemplate = .Value("word_template", DbType.AnsiString)
            creationDate = .Value("datum", DbType.Date)
            isEmpty = False
        End With
    End Sub

    ''' <summary>
    ''' Returns Nothing when ExecuteSelect reports failure or an exception occurs, and an empty list
    ''' when the query succeeds with no rows.
    ''' </summary>
    Public Shared Function retrieveList() As List(Of CWordTemplate)
        Dim templatelist As List(Of CWordTemplate) = Nothing

        _hasError = False
        With _session
            Try
                .PrepareSelect("SELECT * FROM Word")

                If .ExecuteSelect() Then
                    templatelist = New List(Of CWordTemplate)
                    While (.Read)
                        Dim t As New CWordTemplate
                        ' Same mapping as readData, applied to a fresh object so each row becomes
                        ' its own instance.
                        t.id = CInt(.Value("id", DbType.Int32))
                        t.description = .Value("beschreibung", DbType.AnsiString)
                        t.subject = .Value("betreff", DbType.AnsiString)
                        t.content = .Value("inhalt", DbType.AnsiString)
                        t.wordTemplate = .Value("word_template", DbType.AnsiString)
                        t.creationDate = .Value("datum", DbType.Date)

                        t.isEmpty = False

                        templatelist.Add(t)
                    End While
                End If

                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
            End Try
        End With

        Return templatelist
    End Function

    ''' <summary>
    ''' Writes every field back to the row matching id. Parameters are added in placeholder order,
    ''' with id last to match the WHERE clause.
    ''' </summary>
    Public Sub update()
        hasError = False
        Dim dbsession As CDbSession = session

        Try
            dbsession.PrepareSelect("UPDATE Word SET beschreibung=@p1, betreff=@p2, inhalt=@p3, word_template=@p4, datum=@p5 WHERE id=@p10")

            dbsession.AddParam("beschreibung", description, DbType.AnsiString, DataRowVersion.Current, System.Data.OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            dbsession.AddParam("betreff", subject, DbType.AnsiString, DataRowVersion.Current, System.Data.OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            dbsession.AddParam("inhalt", content, DbType.AnsiString, DataRowVersion.Current, System.Data.OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            dbsession.AddParam("word_template", wordTemplate, DbType.AnsiString, DataRowVersion.Current, System.Data.OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            ' Unlike insert, the stored date is the in-memory creationDate, so a loaded record
            ' keeps its original date.
            dbsession.AddParam("datum", creationDate, DbType.Date, DataRowVersion.Current, System.Data.OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)

            dbsession.AddParam("id", id, DbType.Int32, DataRowVersion.Current, System.Data.OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)

            dbsession.ExecuteSelect()

            dbsession.FinishSelect()

        Catch ex As Exception
            hasError = True
            errMessage = ex.Message

            dbsession.AbortSelect()
        End Try
    End Sub

    ''' <summary>
    ''' Chooses the connected session over the class's own one.
    ''' </summary>
    Protected Overrides ReadOnly Property session() As CDbSession
        Get
            If _connectedSession IsNot Nothing Then
                Return _connectedSession
            Else
                Return _session
            End If
        End Get
    End Property

    Protected Overrides ReadOnly Property tablename() As String
        Get
            ' Matches the table used in the SQL strings of this class.
            Return "Word"
        End Get
    End Property

End Class
