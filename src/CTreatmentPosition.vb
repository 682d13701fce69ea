' Maps rows of the behandlung_artikel table to CTreatmentPosition objects and writes them back
' with parameterized SQL through a CDbSession. Every statement runs the same sequence on the
' session: PrepareSelect, AddParam in placeholder order, ExecuteSelect, then Read or GetId, ending
' with FinishSelect on success or AbortSelect on any exception. Instance methods report failure
' through hasError and errMessage, shared ones through _hasError and _errMessage, and none of them
' rethrows. Every member works on the session chosen at call time: the one passed to
' ConnectToSession if set, otherwise the class-wide "kunde" session.
Imports System.Data.OleDb
Imports System.Text.RegularExpressions

''' <summary>Business Object für die Tabelle "behandlung_artikel"</summary>
''' <remarks></remarks>
Public Class CTreatmentPosition : Inherits CDbSessionObject
  Public TreatmentId As Integer
  Public Article As String
  Public Amount As Integer
  Public Price As Decimal
  Public ProdType As Byte

  ''' <summary>
  ''' Class-wide, so a session connected here is used by every instance and every shared call until
  ''' DisconnectFromSession.
  ''' </summary>
  Friend Shared _connectedSession As CDbSession = Nothing

  Protected Shared _tablename As String = "behandlung_artikel"
  ''' <summary>
  ''' Created once for the class and shared by all callers while no session is connected.
  ''' </summary>
  Protected Shared __session As New calrodex.CDbSession("kunde")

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

  Public Overrides Function ToString() As String
    ' Price uses the current culture's currency format. For example, Amount 2, Article "Gel" and
    ' Price 4.5 give "2   Gel    $4.50" under en-US.
    Return Amount.ToString & "   " & Article & "    " & Format(Price, "C")
  End Function
  Public Overrides Sub clear()
    id = 0
    ' Assigning Nothing to these value-type fields sets them to 0, so a cleared position has id 0
    ' and an empty article.
    TreatmentId = Nothing
    Article = ""
    Amount = Nothing
    Price = Nothing
    ProdType = Nothing

  End Sub
  Public Overrides Sub SetValue(ByVal fieldName As String, ByVal _value As Object, Optional ByVal onlyCheck As Boolean = False)
    ' Keys are the table's column names; unknown names are ignored, and id cannot be set this way.
    ' Values convert implicitly, so a value of the wrong type raises InvalidCastException.
    Select Case fieldName
      Case "behandlungs_id"
        TreatmentId = _value
      Case "artikel"
        Article = _value
      Case "anzahl"
        Amount = _value
      Case "preis"
        Price = _value
      Case "prod_type"
        ProdType = _value

    End Select
  End Sub
  Public Overrides Function GetValue(ByVal fieldName As String) As Object
    Select Case fieldName
      Case "id"
        Return id
      Case "behandlungs_id"
        Return TreatmentId
      Case "artikel"
        Return Article
      Case "anzahl"
        Return Amount
      Case "preis"
        Return Price
      Case "prod_type"
        Return ProdType

    End Select
    Return Nothing
  End Function

  Public Overrides Sub readData(ByRef sess As calrodex.CDbSession)
    With sess
      id = .Value("id", DbType.Int32)
      TreatmentId = .Value("behandlungs_id", DbType.Int32)
      Article = .Value("artikel", DbType.AnsiString)
      Amount = .Value("anzahl", DbType.Int16)
      Price = .Value("preis", DbType.Currency)
      ProdType = .Value("prod_type", DbType.Byte)

    End With
  End Sub

  Public Sub insert()
    hasError = False
    With session
      Try
        .PrepareSelect("INSERT INTO " & tablename & " (behandlungs_id,artikel,anzahl,preis,prod_type) VALUES (@p1, @p2, @p3, @p4, @p5)")
        ' OleDb binds parameters to @p1 through @p5 by position, not by the names passed here, so
        ' these calls must keep the order of the column list.
        .AddParam("behandlungs_id", TreatmentId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
        ' Long texts are cut before storage, e.g. a 150-character text keeps its first 100
        ' characters.
        If Article.Length > 100 Then Article = Article.Substring(0, 100)
        ' Article was shortened in place above, so the object keeps the cut text after the insert.
        ' A Nothing Article fails on Length and lands in the Catch with hasError set.
        .AddParam("artikel", Article, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
        .AddParam("anzahl", Amount, DbType.Int16, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
        .AddParam("preis", Price, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
        .AddParam("prod_type", ProdType, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
        .ExecuteSelect()
        ' The key generated by the insert becomes this object's id, which update then uses to find
        ' the row.
        id = .GetId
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
        .PrepareSelect("UPDATE " & tablename & " SET behandlungs_id=@p1,artikel=@p2,anzahl=@p3,preis=@p4,prod_type=@p5 WHERE id=@p30")
        .AddParam("behandlungs_id", TreatmentId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
        .AddParam("artikel", Article, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
        .AddParam("anzahl", Amount, DbType.Int16, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
        .AddParam("preis", Price, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
        .AddParam("prod_type", ProdType, DbType.Byte, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
        ' Sixth parameter, bound to @p30, so only the row with this object's id is changed.
        .AddParam("id", id, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
        .ExecuteSelect()
        .FinishSelect()
      Catch ex As Exception
        .AbortSelect()
        hasError = True
        errMessage = ex.Message
      End Try
    End With
  End Sub

  ' Only plain column lists may be used for sorting
  Private Shared Function SafeOrderBy(ByVal orderByField As String) As String
    If String.IsNullOrEmpty(orderByField) Then Return ""
    ' For example, "preis DESC, artikel" and "[anzahl]" pass unchanged. Text containing a quote,
    ' semicolon or parenthesis fails the pattern and gives "", so the query runs unsorted.
    If Not Regex.IsMatch(orderByField, "^[\w\s,\.\[\]]+$") Then Return ""
    Return orderByField
  End Function

  Public Shared Function retrieveList(Optional ByVal orderByField As String = "") As List(Of CDbSessionObject)
    Dim li As List(Of CDbSessionObject) = Nothing
    ' _hasError and _errMessage are class-wide, so each shared call overwrites the outcome of the
    ' previous one.
    _hasError = False
    orderByField = SafeOrderBy(orderByField)
    With _session
      Dim obj As CTreatmentPosition = Nothing
      Try
        .PrepareSelect("SELECT * FROM " & _tablename & IIf(orderByField <> "", " ORDER BY " & orderByField, ""))
        If .ExecuteSelect() Then
          ' The list is created only after ExecuteSelect returns True. A False result therefore
          ' returns Nothing, and an exception returns Nothing or an emptied list depending on how
          ' far the call got.
          li = New List(Of CDbSessionObject)
          While .Read
            obj = New CTreatmentPosition
            obj.readData(_session)
            li.Add(obj)
          End While
        End If
        .FinishSelect()
      Catch ex As Exception
        .AbortSelect()
        _hasError = True
        _errMessage = ex.Message
        If li IsNot Nothing Then
          li.Clear()
        End If
      End Try
    End With
    Return li
  End Function
  Public Shared Function retrieveList(ByVal treatmentID As Integer, Optional ByVal orderByField As String = "") As List(Of CDbSessionObject)
    ' Created up front, so this overload never returns Nothing; a failure gives an empty list with
    ' _hasError set.
    Dim li As New List(Of CDbSessionObject)
    _hasError = False
    orderByField = SafeOrderBy(orderByField)
    With _session
      Dim obj As CTreatmentPosition = Nothing
      Try
        .PrepareSelect("SELECT * FROM " & _tablename & " WHERE behandlungs_id=@p1" & IIf(orderByField <> "", " ORDER BY " & orderByField, ""))
        ' The name differs from the column, but the value binds to @p1 by position.
        .AddParam("kunden_id", treatmentID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
        If .ExecuteSelect() Then
          While .Read
            obj = New CTreatmentPosition
            obj.readData(_session)
            li.Add(obj)
          End While
        End If
        .FinishSelect()
      Catch ex As Exception
        .AbortSelect()
        _hasError = True
        _errMessage = ex.Message
        If li IsNot Nothing Then
          li.Clear()
        End If
      End Try
    End With
    Return li
  End Function

  Public Shared Sub DeleteAll(ByVal treatmentID As Integer)
    _hasError = False
    With _session
      Try
        .PrepareSelect("DELETE FROM [behandlung_artikel] WHERE (behandlungs_id = @param)")
        .AddParam("behandlungs_id", treatmentID, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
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
