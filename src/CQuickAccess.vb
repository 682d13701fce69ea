' Maps rows of the quickaccess table to objects holding a button's position, caption, barcode,
' image name, group and two colors, and reads, inserts, updates or deletes them through a
' CDbSession. All instances share one session: one handed to ConnectToSession takes precedence,
' otherwise a private session created with "config" is used. insert and update bind the fields as
' statement parameters, readData fills them from the session's current row, and the shared
' retrieveList runs a SELECT and calls readData once per row. Colors are stored as ARGB integers
' and rebuilt with Color.FromArgb on read.
Imports System.Data.OleDb
Imports System.Text.RegularExpressions

Public Class CQuickAccess
    Inherits CDbSessionObject

    Public position As Integer
    Public caption As String
    Public barcode As String
    Public image As String
    Public groupID As Integer
    Public color As Color
    Public textColor As Color
    ''' <summary>
    ''' Not stored in the table; holds the UI button linked to this entry, which CQuickButtonPanel
    ''' uses to find an entry by reference identity.
    ''' </summary>
    Public button As DevExpress.XtraEditors.SimpleButton

    Protected Shared _tablename As String = "quickaccess"
    ''' <summary>
    ''' Fallback session shared by all instances, used whenever no session has been connected.
    ''' </summary>
    Protected Shared __session As New CDbSession("config")
    Friend Shared _connectedSession As CDbSession = Nothing

    ''' <summary>
    ''' Only the reference is kept; until DisconnectFromSession is called, every later database call
    ''' of this class, shared or instance, goes through sess.
    ''' </summary>
    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub
    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub
    ''' <summary>
    ''' Resolves the active session on each access, so connecting or disconnecting takes effect for
    ''' the next statement, even on objects that already exist.
    ''' </summary>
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

    '' Instanzmethoden
    Public Sub New()
        clear()
    End Sub
    ''' <summary>
    ''' clear does not reset id, so the assigned id is in place when the base class's retrieve runs.
    ''' </summary>
    Public Sub New(ByVal _id As Integer)
        clear()
        id = _id
        retrieve()
    End Sub
    ''' <summary>
    ''' Omitted colors arrive as the default Color value, which is Color.Empty, so here textColor
    ''' does not keep the fixed default that clear assigns.
    ''' </summary>
    Public Sub New(ByVal _position As Integer, ByVal _caption As String, _
                   ByVal _barcode As String, ByVal _image As String, _
                   Optional ByVal _groupID As Integer = 1, Optional ByVal _color As Color = Nothing, Optional ByVal _textColor As Color = Nothing)
        clear()
        position = _position
        caption = _caption
        barcode = _barcode
        image = _image
        groupID = _groupID
        color = _color
        textColor = _textColor
    End Sub
    ''' <summary>
    ''' id and button are not copied, so the copy does not point at the source's row or at its UI
    ''' button.
    ''' </summary>
    Public Sub New(ByVal qaClone As CQuickAccess)
        clear()
        With qaClone
            position = .position
            caption = .caption
            barcode = .barcode
            image = .image
            groupID = .groupID
            color = .color
            textColor = .textColor
        End With
    End Sub
    ''' <summary>
    ''' Resets every stored field, leaving id and button as they are; textColor gets a fixed ARGB
    ''' default rather than Color.Empty, and the instance error state is cleared.
    ''' </summary>
    Public Overrides Sub clear() ' Alle Felder einzeln löschen
        position = 0
        caption = ""
        barcode = ""
        image = ""
        groupID = 0
        color = Drawing.Color.Empty
        textColor = Drawing.Color.FromArgb(-16777216)
        MyBase.hasError = False
        MyBase.errMessage = ""
    End Sub
    ''' <summary>
    ''' The key "group" sets groupID, both spellings of textColor are accepted, unknown names are
    ''' ignored and id cannot be set here. A value of the wrong type, such as a string for "color",
    ''' makes the cast throw.
    ''' </summary>
    Public Overrides Sub SetValue(ByVal fieldName As String, ByVal _value As Object, Optional ByVal onlyCheck As Boolean = False)
        '' Setzt this-value von fieldName auf value
        Select Case fieldName
            Case "position"
                position = CInt(_value)
            Case "caption"
                caption = CStr(_value)
            Case "barcode"
                barcode = CStr(_value)
            Case "image"
                image = CStr(_value)
            Case "group"
                groupID = CInt(_value)
            Case "color"
                color = CType(_value, Drawing.Color)
            Case "textColor", "textcolor"
                textColor = CType(_value, Drawing.Color)
        End Select
    End Sub
    ''' <summary>
    ''' Uses the same names as SetValue plus a read-only "id"; an unknown name yields Nothing.
    ''' </summary>
    Public Overrides Function GetValue(ByVal fieldName As String) As Object
        '' Liefert this-value von fieldName
        Select Case fieldName
            Case "id"
                Return id
            Case "position"
                Return position
            Case "caption"
                Return caption
            Case "barcode"
                Return barcode
            Case "image"
                Return image
            Case "group"
                Return groupID
            Case "color"
                Return color
            Case "textColor", "textcolor"
                Return textColor
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Writes the object as a new row and takes the generated ID from the session. Failures are not
    ''' thrown: the statement is aborted and hasError and errMessage describe the error, so callers
    ''' have to check hasError.
    ''' </summary>
    Public Sub insert()
        hasError = False
        With session
            Try
                ' A Nothing image is written as an empty string instead of being passed as a null
                ' parameter.
                If image Is Nothing Then image = ""
                ' OleDb binds parameters by position, not by name, so the AddParam calls below
                ' must follow the column order of this statement.
                .PrepareSelect(String.Format("INSERT INTO {0} ([position], [caption], barcode, [image], [group], [color], textColor) VALUES (@p1, @p2, @p3, @p4, @p5, @p6, @p7)", tablename))
                .AddParam("position", position, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("caption", caption, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("barcode", barcode, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("image", image, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("group", groupID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                ' Color.Empty.ToArgb gives 0, which readData turns back into a Color with ARGB 0
                ' that is no longer Color.Empty.
                .AddParam("color", color.ToArgb, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("textColor", textColor.ToArgb, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                ' The new ID is read from the session after execution and before FinishSelect ends
                ' the statement.
                id = .GetId
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try
        End With
    End Sub
    ''' <summary>
    ''' Reads the current row of sess, so it is only meaningful after a successful Read; the column
    ''' "group" fills groupID and "ID" fills id.
    ''' </summary>
    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            id = CInt(.Value("ID", DbType.Int32))
            position = CInt(.Value("position", DbType.Int32))
            caption = CStr(.Value("caption", DbType.AnsiString))
            barcode = CStr(.Value("barcode", DbType.AnsiString))
            image = CStr(.Value("image", DbType.AnsiString))
            groupID = CInt(.Value("group", DbType.Int32))
            color = Drawing.Color.FromArgb(CInt(.Value("color", DbType.Int32)))
            textColor = Drawing.Color.FromArgb(CInt(.Value("textColor", DbType.Int32)))
        End With
    End Sub
    ''' <summary>
    ''' Returns every row as a new object, optionally ordered. The result is Nothing when
    ''' ExecuteSelect reports False or an exception occurs before the list exists; an exception
    ''' after that returns an empty list. Errors go to the shared _hasError and _errMessage instead
    ''' of being thrown.
    ''' </summary>
    Public Shared Function retrieveList(Optional ByVal orderByField As String = "") As List(Of CQuickAccess)
        Dim qaList As List(Of CQuickAccess) = Nothing
        CDbSessionObject._hasError = False
        ' orderByField is pasted into the SQL text, so it is kept only if it has just word
        ' characters, square brackets, whitespace and commas: "[position]" or "caption, [group]"
        ' pass, while anything with a quote, semicolon or dash is dropped and no ORDER BY is
        ' added.
        If orderByField <> "" AndAlso Not Regex.IsMatch(orderByField, "^[\w\[\]\s,]+$") Then orderByField = ""
        With _session
            Dim qa As CQuickAccess = Nothing
            Try
                .PrepareSelect(String.Format("SELECT * FROM {0}{1}", _tablename, IIf(orderByField <> "", " ORDER BY " & orderByField, "")))
                If .ExecuteSelect Then
                    qaList = New List(Of CQuickAccess)()
                    Do While .Read
                        qa = New CQuickAccess()
                        ' The shared session has just moved to the next row, so each new object is
                        ' filled from that row.
                        qa.readData(_session)
                        qaList.Add(qa)
                    Loop
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                CDbSessionObject._hasError = True
                CDbSessionObject._errMessage = ex.Message
                If qaList IsNot Nothing Then qaList.Clear()
            End Try
        End With
        Return qaList
    End Function
    ''' <summary>
    ''' Rewrites every stored field of the row whose ID matches id, with the same error handling as
    ''' insert.
    ''' </summary>
    Public Sub update()
        hasError = False
        With session
            Try
                If image Is Nothing Then image = ""
                .PrepareSelect(String.Format("UPDATE {0} SET [position]=@p1, [caption]=@p2, barcode=@p3, [image]=@p4, [group]=@p5, [color]=@p6, textColor=@p7 WHERE ID=@p30", tablename))
                .AddParam("position", position, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("caption", caption, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("barcode", barcode, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("image", image, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("group", groupID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("color", color.ToArgb, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("textColor", textColor.ToArgb, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                ' ID comes last because its placeholder is the last one in the statement; with
                ' positional binding the name @p30 plays no role.
                .AddParam("ID", id, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try
        End With

    End Sub
    ''' <summary>
    ''' Deletes all rows through the shared session, which is the connected one if set; failures go
    ''' to the shared error fields.
    ''' </summary>
    Public Shared Sub removeAll()
        CDbSessionObject._hasError = False
        With _session
            Try
                .PrepareSelect("DELETE * FROM " & _tablename)
                .ExecuteSelect()
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                CDbSessionObject._hasError = True
                CDbSessionObject._errMessage = ex.Message
            End Try
        End With
    End Sub

End Class
