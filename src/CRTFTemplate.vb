' Reads and writes RTF templates (description, content, subject, date) in the RTF table, one
' object per row. Instance methods reach the database through the session property. That property
' prefers a session handed in with ConnectToSession and otherwise falls back to the class's own
' "templates" session. Failures in insert, update and retrieveList are caught and recorded in
' hasError and errMessage, or in the shared _hasError and _errMessage for the list, and the
' session's statement is aborted. Callers must therefore check those flags instead of catching
' exceptions.
Imports System
Imports System.Collections.Generic
Imports System.Windows
Imports System.Windows.Forms
Imports System.Data
Imports System.Data.OleDb

Public Class CRTFTemplate
    Inherits CDbSessionObject

    ''' <summary>
    ''' Shared by all instances: while it is set, every instance uses it instead of _session, until
    ''' DisconnectFromSession clears it.
    ''' </summary>
    Friend Shared _connectedSession As CDbSession = Nothing
    Friend Shared _session As New CDbSession("templates")
    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub
    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub
    Protected Overrides ReadOnly Property session As CDbSession
        Get
            If _connectedSession IsNot Nothing Then
                Return _connectedSession
            Else
                Return _session
            End If
        End Get
    End Property
    Protected Overrides ReadOnly Property tablename As String
        Get
            Return "RTF"
        End Get
    End Property

    Public Sub New()
        clear()
    End Sub

    ''' <summary>
    ''' id is assigned before the inherited retrieve because it identifies the row to load.
    ''' </summary>
    Public Sub New(ByVal _id As Integer)
        clear()
        id = _id
        retrieve()
    End Sub

    Public description As String
    Public content As String
    Public creationDate As Date

    Public subject As String

    ''' <summary>
    ''' True after clear and False once readData or retrieveList has filled the object from a row,
    ''' so it tells whether the object holds stored data.
    ''' </summary>
    Friend isEmpty As Boolean

    ''' <summary>
    ''' Copies the three text fields into a new object, but not id, and stamps the copy with the
    ''' current time from GlobalCache.
    ''' </summary>
    Public Overrides Function clone() As CDbSessionObject
        Dim newRTF As New CRTFTemplate
        newRTF.description = Me.description
        newRTF.content = Me.content
        newRTF.subject = Me.subject
        newRTF.creationDate = GlobalCache.Now()
        Return newRTF
    End Function

    Public Overrides Sub clear()
        Me.description = ""
        Me.content = ""
        Me.creationDate = Nothing
        Me.subject = ""
        Me.isEmpty = True
        Me.hasError = False
    End Sub

    Public Sub insert()
        Dim sess As CDbSession
        Me.hasError = False
        sess = Me.session
        Try
            sess.PrepareSelect("INSERT INTO RTF (beschreibung, inhalt, datum, betreff) VALUES (@p1,@p2,@p3,@p4)")
            sess.AddParam("beschreibung", Me.description, DbType.AnsiString)
            sess.AddParam("inhalt", Me.content, DbType.AnsiString)
            sess.AddParam("datum", Today, DbType.Date)
            sess.AddParam("betreff", Me.subject, DbType.AnsiString)
            sess.ExecuteSelect()
            Me.id = sess.GetId
            sess.FinishSelect()
        Catch ex As Exception
            Me.hasError = True
            Me.errMessage = ex.Message
            sess.AbortSelect()
        End Try
        sess = Nothing
    End Sub

    ''' <summary>
    ''' Maps the current row of sess to the fields by column name, so the caller must already have
    ''' positioned sess on a row.
    ''' </summary>
    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            Me.id = .Value("id", DbType.Int32)
            Me.description = .Value("beschreibung", DbType.AnsiString)
            Me.content = .Value("inhalt", DbType.AnsiString)
            Me.subject = .Value("betreff", DbType.AnsiString)
            Me.creationDate = .Value("datum", DbType.Date)
            Me.isEmpty = False
        End With
    End Sub


    ''' <summary>
    ''' Builds one object per row through the class's own _session rather than the session property.
    ''' Returns Nothing when ExecuteSelect reports False or an exception occurs before the list is
    ''' created. An exception while reading leaves the rows read so far in the list.
    ''' </summary>
    Public Shared Function retrieveList() As List(Of CRTFTemplate)
        Dim list As List(Of CRTFTemplate) = Nothing
        Dim sess As CDbSession
        Dim template As CRTFTemplate
        _hasError = False
        sess = _session
        Try
            sess.PrepareSelect("SELECT * FROM RTF")
            If sess.ExecuteSelect() Then
                list = New List(Of CRTFTemplate)
                While sess.Read
                    template = New CRTFTemplate()
                    template.id = sess.Value("id", DbType.Int32)
                    template.description = sess.Value("beschreibung", DbType.AnsiString)
                    template.content = sess.Value("inhalt", DbType.AnsiString)
                    template.subject = sess.Value("betreff", DbType.AnsiString)
                    template.creationDate = sess.Value("datum", DbType.Date)
                    template.isEmpty = False
                    list.Add(template)
                End While
            End If
            sess.FinishSelect()
        Catch ex As Exception
            sess.AbortSelect()
            _hasError = True
            _errMessage = ex.Message
        End Try
        sess = Nothing
        Return list
    End Function

    ''' <summary>
    ''' Rewrites the four columns of the row with this id. The id parameter is added last because it
    ''' fills the WHERE placeholder that follows the four SET placeholders.
    ''' </summary>
    Public Sub update()
        Dim sess As CDbSession
        Me.hasError = False
        sess = Me.session
        Try
            sess.PrepareSelect("UPDATE RTF SET beschreibung=@p1, inhalt=@p2, datum=@p3, betreff=@p4 WHERE id=@p10")
            sess.AddParam("beschreibung", Me.description, DbType.AnsiString)
            sess.AddParam("inhalt", Me.content, DbType.AnsiString)
            sess.AddParam("datum", Me.creationDate, DbType.Date)
            sess.AddParam("betreff", Me.subject, DbType.AnsiString)
            sess.AddParam("id", Me.id, DbType.Int32)
            sess.ExecuteSelect()
            sess.FinishSelect()
        Catch ex As Exception
            Me.hasError = True
            Me.errMessage = ex.Message
            sess.AbortSelect()
        End Try
        sess = Nothing
    End Sub

End Class
