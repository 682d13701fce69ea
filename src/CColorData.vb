' Maps rows of the rezeptur_teilfarben table to objects holding a position, two text values and a
' remark tied to a formula id. It loads, lists, inserts and updates those rows. Every database
' call goes through the shared _session property. That property returns the session passed to
' ConnectToSession when one is set, and otherwise the class's own "kunde" session, so connecting
' affects all instances at once. The list and write methods call PrepareSelect, then AddParam as
' needed, ExecuteSelect and FinishSelect in that order. On an exception they call AbortSelect and
' store the message in the error fields.
Imports System.Text.RegularExpressions

Public Class CColorData
    Inherits CDbSessionObject

    Public formulaID As Integer

    Public position As Byte
    Public col As String
    Public oxy As String
    Public remark As String


    ''' <summary>
    ''' Returns True only when both col and oxy are empty, so position and remark are ignored; a row
    ''' holding just a remark still counts as empty. A Nothing string also compares equal to "" in
    ''' Visual Basic.
    ''' </summary>
    Public Function isEmpty() As Boolean
        If col = "" AndAlso oxy = "" Then Return True
        Return False
    End Function

    Public Sub New()
        clear()
    End Sub

    ''' <summary>
    ''' Sets the four given fields without calling clear, so formulaID keeps its Integer default of
    ''' 0 until it is assigned.
    ''' </summary>
    Public Sub New(ByVal p As Byte, ByVal c As String, ByVal o As String, ByVal r As String)
        position = p
        col = c
        oxy = o
        remark = r
    End Sub

    ''' <summary>
    ''' Resets every data field except id, so an object reused for a new row keeps its old id unless
    ''' the caller changes it.
    ''' </summary>
    Public Overrides Sub clear()
        position = 0
        col = ""
        oxy = ""
        remark = ""
        formulaID = 0
    End Sub

    ''' <summary>
    ''' Clears the fields and sets id before calling retrieve, so retrieve already sees the id it
    ''' needs.
    ''' </summary>
    Public Sub New(ByVal _id As Integer)
        clear()
        id = _id
        retrieve()
    End Sub


#Region " DATABASE "

    Protected Shared _tablename As String = "rezeptur_teilfarben"
    ''' <summary>
    ''' Default session on the "kunde" connection, shared by all instances and used whenever no
    ''' session is connected.
    ''' </summary>
    Protected Shared __session As CDbSession = New CDbSession("kunde")
    ''' <summary>
    ''' When set, this session replaces __session for shared and instance calls alike, until
    ''' DisconnectFromSession sets it back to Nothing.
    ''' </summary>
    Friend Shared _connectedSession As CDbSession = Nothing

    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub

    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub

    Friend Shared ReadOnly Property _session() As CDbSession
        Get
            If _connectedSession IsNot Nothing Then Return _connectedSession
            Return __session
        End Get
    End Property

    Protected Overrides ReadOnly Property session() As CDbSession
        Get
            Return _session
        End Get
    End Property

    Protected Overrides ReadOnly Property tablename() As String
        Get
            Return _tablename
        End Get
    End Property

    ''' <summary>
    ''' Reads the session's current row. lfd_nummer arrives as Int32 and is narrowed into the Byte
    ''' field, so a stored value outside 0 to 255 raises an overflow here.
    ''' </summary>
    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            id = .Value("id", DbType.Int32)
            position = .Value("lfd_nummer", DbType.Int32)
            col = .Value("farbmischung", DbType.AnsiString)
            oxy = .Value("entwickler", DbType.AnsiString)
            remark = .Value("bemerkung", DbType.AnsiString)
            formulaID = .Value("rezeptur_id", DbType.Int32)
        End With
    End Sub

    ''' <summary>
    ''' Accepts either the column name or the field name. Unknown names are silently ignored. Values
    ''' are converted implicitly, so a value that cannot convert to the field's type throws.
    ''' </summary>
    Public Overrides Sub SetValue(ByVal fieldName As String, ByVal _value As Object, Optional ByVal onlyCheck As Boolean = False)
        Select Case fieldName
            Case "lfd_nummer", "position"
                position = _value
            Case "farbmischung", "col"
                col = _value
            Case "entwickler", "oxy"
                oxy = _value
            Case "bemerkung", "remark"
                remark = _value
            Case "rezeptur_id", "formulaID"
                formulaID = _value
        End Select
    End Sub

    ''' <summary>
    ''' Mirrors SetValue's names, with "id" added. Any other name returns Nothing.
    ''' </summary>
    Public Overrides Function GetValue(ByVal fieldName As String) As Object
        Select Case fieldName
            Case "id"
                Return id
            Case "lfd_nummer", "position"
                Return position
            Case "farbmischung", "col"
                Return col
            Case "entwickler", "oxy"
                Return oxy
            Case "bemerkung", "remark"
                Return remark
            Case "rezeptur_id", "formulaID"
                Return formulaID
        End Select

        Return Nothing
    End Function

    ''' <summary>
    ''' Keeps the clause only if it contains nothing but letters, digits, underscore, space, comma
    ''' and dot; otherwise it returns "" and the query runs unsorted instead of failing. For
    ''' example, "lfd_nummer DESC, id" passes, while "id-1" becomes "" because of the minus sign.
    ''' </summary>
    Private Shared Function SafeOrderBy(ByVal orderByField As String) As String
        If orderByField Is Nothing Then Return ""
        If Regex.IsMatch(orderByField, "^[A-Za-z0-9_ ,.]*$") Then Return orderByField
        Return ""
    End Function

    ''' <summary>
    ''' Returns Nothing when ExecuteSelect reports False, and an empty list when no rows match.
    ''' After an exception it returns the list emptied, or Nothing if the failure came before the
    ''' list was created, with _hasError set.
    ''' </summary>
    Public Overloads Shared Function retrieveList(Optional ByVal orderByField As String = "") As List(Of CDbSessionObject)
        orderByField = SafeOrderBy(orderByField)
        Dim cl As List(Of CDbSessionObject) = Nothing
        _hasError = False
        Dim sess As CDbSession
        sess = _session
        Dim c As CColorData = Nothing
        Try
            sess.PrepareSelect("SELECT * FROM " & _tablename & IIf(orderByField <> "", " ORDER BY " & orderByField, ""))
            If sess.ExecuteSelect() Then
                cl = New List(Of CDbSessionObject)
                While sess.Read
                    c = New CColorData
                    ' _session is the same object as sess here, because sess was read from it just
                    ' before the query.
                    c.readData(_session)
                    cl.Add(c)
                End While
            End If
            sess.FinishSelect()
        Catch ex As Exception
            sess.AbortSelect()
            _hasError = True
            _errMessage = ex.Message
            If Not cl Is Nothing Then cl.Clear()
        End Try
        sess = Nothing
        Return cl
    End Function

    Public Overloads Shared Function retrieveList(ByVal _formulaID As Integer, Optional ByVal orderByField As String = "") As List(Of CDbSessionObject)
        orderByField = SafeOrderBy(orderByField)
        Dim cl As List(Of CDbSessionObject) = Nothing
        _hasError = False
        Dim sess As CDbSession
        sess = _session
        Dim c As CColorData = Nothing
        Try
            sess.PrepareSelect("SELECT * FROM " & _tablename & " WHERE rezeptur_id=@p1" & IIf(orderByField <> "", " ORDER BY " & orderByField, ""))
            sess.AddParam("action_id", _formulaID, Data.DbType.Int32, DataRowVersion.Current, Data.OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            If sess.ExecuteSelect() Then
                cl = New List(Of CDbSessionObject)
                While sess.Read
                    c = New CColorData
                    c.readData(_session)
                    cl.Add(c)
                End While
            End If
            sess.FinishSelect()
        Catch ex As Exception
            sess.AbortSelect()
            _hasError = True
            _errMessage = ex.Message
            If Not cl Is Nothing Then cl.Clear()
        End Try
        sess = Nothing
        Return cl
    End Function

    ''' <summary>
    ''' Writes all five data columns as a new row and then takes the new id from the session. If
    ''' remark is Nothing, reading its Length throws, and the failure is recorded in hasError and
    ''' errMessage.
    ''' </summary>
    Public Sub insert()
        hasError = False
        Dim sess As CDbSession
        sess = session
        Try
            ' Damit die Spalte nur die Länge 60 hat
            If remark.Length > 60 Then
                remark = Left(remark, 60)
            End If
            sess.PrepareSelect("INSERT INTO " & tablename & " (lfd_nummer, farbmischung, entwickler, bemerkung, rezeptur_id) VALUES (@p1, @p2, @p3, @p4, @p5)")
            sess.AddParam("lfd_nummer", position, Data.DbType.Int32, DataRowVersion.Current, Data.OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("farbmischung", col, Data.DbType.AnsiString, DataRowVersion.Current, Data.OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("entwickler", oxy, Data.DbType.AnsiString, DataRowVersion.Current, Data.OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("bemerkung", remark, Data.DbType.AnsiString, DataRowVersion.Current, Data.OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("rezeptur_id", formulaID, Data.DbType.Int32, DataRowVersion.Current, Data.OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.ExecuteSelect()
            ' The id is read after execution and before FinishSelect closes the statement.
            id = sess.GetId
            sess.FinishSelect()
        Catch ex As Exception
            sess.AbortSelect()
            hasError = True
            errMessage = ex.Message
        End Try
        sess = Nothing
    End Sub

    ''' <summary>
    ''' Overwrites all five data columns of the row whose id equals this object's id, after the same
    ''' 60-character cut of remark.
    ''' </summary>
    Public Sub update()
        hasError = False
        Dim sess As CDbSession
        sess = session
        Try
            ' Damit die Spalte nur die Länge 60 hat
            If remark.Length > 60 Then
                remark = Left(remark, 60)
            End If
            sess.PrepareSelect("UPDATE " & tablename & " SET lfd_nummer=@p1, farbmischung=@p2, entwickler=@p3, bemerkung=@p4, rezeptur_id=@p5 WHERE id=@p30")
            sess.AddParam("lfd_nummer", position, Data.DbType.Int32, DataRowVersion.Current, Data.OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("farbmischung", col, Data.DbType.AnsiString, DataRowVersion.Current, Data.OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("entwickler", oxy, Data.DbType.AnsiString, DataRowVersion.Current, Data.OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("bemerkung", remark, Data.DbType.AnsiString, DataRowVersion.Current, Data.OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("rezeptur_id", formulaID, Data.DbType.Int32, DataRowVersion.Current, Data.OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            ' The id is bound last because @p30 is the last placeholder in the statement.
            sess.AddParam("id", id, Data.DbType.Int32, DataRowVersion.Original, Data.OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.ExecuteSelect()
            sess.FinishSelect()
        Catch ex As Exception
            sess.AbortSelect()
            hasError = True
            errMessage = ex.Message
        End Try
        sess = Nothing
    End Sub

#End Region ' DATABASE

End Class
