''' <summary>
''' Maps rows of the ausgabe_position table, the line items of an ausgabe record linked through
''' ausgabe_id, to objects with English property names. Instance insert and update run on the
''' session property, which returns a session attached by ConnectToSession while one is set and
''' otherwise the class's own "rechnung" session; that choice is shared by all instances until
''' DisconnectFromSession. retrieveList always reads through the own session. Failures are not
''' thrown: instance methods set hasError and errMessage, and retrieveList sets the shared error
''' fields.
''' </summary>
<ExportInfo("datum", "ausgabe", "")> _
Public Class CExpensePositionData
    Inherits CDbSessionObject

    Friend Shared _connectedSession As CDbSession = Nothing
    Friend Shared _session As New CDbSession("rechnung")

    ''' <summary>
    ''' Stores the given session for all instances; it stays in use until DisconnectFromSession is
    ''' called.
    ''' </summary>
    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub

    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub

    Protected Overrides ReadOnly Property session() As CDbSession
        Get
            If _connectedSession IsNot Nothing Then
                Return _connectedSession
            End If

            Return _session
        End Get
    End Property

    Protected Overrides ReadOnly Property tablename() As String
        Get
            Return "ausgabe_position"
        End Get
    End Property

    Public Overrides Function GetForeignKeys() As List(Of CDbSessionObject.ForeignKey)
        Dim ret As New List(Of CDbSessionObject.ForeignKey)
        ret.Add(New ForeignKey("ausgabe_id", "ausgabe", "id"))

        Return ret
    End Function

    Public Overrides Function GetParentTable() As String
        Return "ausgabe"
    End Function

    Public Property expenseId As Integer
    Public Property description As String
    Public Property value As Decimal
    Public Property vat As Decimal
    Public Property contraAccount As String

    ''' <summary>
    ''' Computed on every read from the current value and vat through CVatData.calcVatValue; it is
    ''' not stored in the table.
    ''' </summary>
    Public ReadOnly Property vatValue As Decimal
        Get
            Return CVatData.calcVatValue(value, vat)
        End Get
    End Property

    Public Sub New()
        MyBase.New()
        Me.clear()
    End Sub

    ''' <summary>
    ''' id has to be set before retrieve, which loads the row with that id into this object.
    ''' </summary>
    Public Sub New(_id As Integer)
        MyBase.New()
        Me.clear()
        id = _id
        Me.retrieve()
    End Sub

    ''' <summary>
    ''' Copies the fields into a separate plugin-interface object with the same id, so later changes
    ''' to the copy do not reach this object.
    ''' </summary>
    Public Function transientClone() As SalonpilotPluginInterface.CExpensePositionData
        Dim ret As New SalonpilotPluginInterface.CExpensePositionData(Me.id)

        With ret
            .expenseId = Me.expenseId
            .description = Me.description
            .value = Me.value
            .vat = Me.vat
            .contraAccount = Me.contraAccount
        End With

        Return ret
    End Function

    ''' <summary>
    ''' Resets the fields and the error state but leaves id unchanged.
    ''' </summary>
    Public Overrides Sub clear()
        expenseId = 0
        description = ""
        value = 0.0
        vat = 0.0
        contraAccount = ""

        hasError = False
        errMessage = ""
    End Sub

    ''' <summary>
    ''' description is cut to 100 and contraAccount to 5 characters by Mid before binding, and the
    ''' parameters are added in column order because OleDb binds them by position.
    ''' </summary>
    Public Sub insert()
        hasError = False
        Dim sess As CDbSession = Me.session

        Try
            sess.PrepareSelect("INSERT INTO ausgabe_position (ausgabe_id, beschreibung, ust, brutto, konto) VALUES (@param1, @param2, @param3, @param4, @param5)")
            sess.AddParam("ausgabe_id", expenseId, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("beschreibung", Mid(description, 1, 100), DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("ust", vat, DbType.Decimal, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("brutto", value, DbType.Currency, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("konto", Mid(contraAccount, 1, 5), DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.ExecuteSelect()
            ' The new id is read before FinishSelect so the object carries its database id after a
            ' successful insert.
            Me.id = sess.GetId
            sess.FinishSelect()

        Catch ex As Exception
            sess.AbortSelect()
            hasError = True
            errMessage = ex.Message
        End Try
    End Sub

    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            id = .Value("id", DbType.Int32)
            expenseId = .Value("ausgabe_id", DbType.Int32)
            description = .Value("beschreibung", DbType.AnsiString)
            value = .Value("brutto", DbType.Currency)
            vat = .Value("ust", DbType.Single)
            contraAccount = .Value("konto", DbType.AnsiString)
        End With
    End Sub

    ''' <summary>
    ''' Reads all positions when expenseID is 0, otherwise those of one expense. Returns Nothing
    ''' when the select does not execute, and on an exception an emptied list or Nothing, with the
    ''' shared error fields set.
    ''' </summary>
    Public Shared Function retrieveList(Optional expenseID As Integer = 0) As List(Of CExpensePositionData)
        Dim ret As List(Of CExpensePositionData) = Nothing
        CDbSessionObject._hasError = False
        Dim sess As CDbSession = CExpensePositionData._session
        Dim obj As CExpensePositionData = Nothing

        Try
            If (expenseID = 0) Then
                sess.PrepareSelect("SELECT * FROM ausgabe_position")
            Else
                sess.PrepareSelect("SELECT * FROM ausgabe_position WHERE (ausgabe_id = @param)")
                sess.AddParam("id", expenseID, DbType.Int32, DataRowVersion.Original, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            End If

            If sess.ExecuteSelect = True Then
                ret = New List(Of CExpensePositionData)

                While sess.Read()
                    obj = New CExpensePositionData
                    obj.id = sess.Value("id", DbType.Int32)
                    obj.expenseId = sess.Value("ausgabe_id", DbType.Int32)
                    obj.description = sess.Value("beschreibung", DbType.AnsiString)
                    obj.value = sess.Value("brutto", DbType.Currency)
                    obj.vat = sess.Value("ust", DbType.Single)
                    obj.contraAccount = sess.Value("konto", DbType.AnsiString)

                    ret.Add(obj)
                End While
            End If

            sess.FinishSelect()

        Catch ex As Exception
            sess.AbortSelect()
            CExpensePositionData._hasError = True
            CExpensePositionData._errMessage = ex.Message

            If (ret IsNot Nothing) Then
                ret.Clear()
            End If
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' Writes all fields back to the row with this object's id, so id must come from insert,
    ''' retrieve or retrieveList; the same truncation as insert applies.
    ''' </summary>
    Public Sub update()
        hasError = False
        Dim sess As CDbSession = Me.session

        Try
            sess.PrepareSelect("UPDATE ausgabe_position SET ausgabe_id=@p1, beschreibung=@p2, ust=@p3, brutto=@p4, konto=@p5 WHERE id=@p6")
            sess.AddParam("ausgabe_id", expenseId, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("beschreibung", Mid(description, 1, 100), DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("ust", vat, DbType.Decimal, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("brutto", value, DbType.Currency, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("konto", Mid(contraAccount, 1, 5), DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("id", Me.id, DbType.Int32, DataRowVersion.Original, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.ExecuteSelect()
            sess.FinishSelect()

        Catch ex As Exception
            sess.AbortSelect()
            hasError = True
            errMessage = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Accepts both the property names and the column names; any other name returns an empty string
    ''' rather than Nothing.
    ''' </summary>
    Public Overrides Function GetValue(fieldName As String) As Object
        Select Case (fieldName)
            Case "id"
                Return id
            Case "expenseId", "ausgabe_id"
                Return expenseId
            Case "description", "beschreibung"
                Return description
            Case "value", "brutto"
                Return value
            Case "vat", "ust"
                Return vat
            Case "contraAccount", "konto"
                Return contraAccount
        End Select

        Return ""
    End Function
End Class
