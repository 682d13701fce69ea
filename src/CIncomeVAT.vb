''' <summary>
''' Maps rows of the vat_income table, each holding one VAT rate and the summed VAT amount for one
''' kassenbon row, and can also build such rows from income positions. Instance methods insert and
''' update through the session property, which prefers a session set by ConnectToSession over the
''' shared default. Every shared retrieve method uses the shared default only. Database errors are
''' caught rather than thrown: instance calls report through hasError and errMessage, shared calls
''' through _hasError and _errMessage.
''' </summary>
<ExportInfo("datum", "kassenbon", "")> _
Public Class CIncomeVAT
    Inherits CDbSessionObject

    Public income_id As Integer
    Public vat_set As Decimal
    Public vat_value As Decimal

    ' explicit connecion of a session
    Friend Shared _connectedSession As CDbSession = Nothing

    ''' <summary>
    ''' Default session used by instance methods when nothing is connected, and by every shared
    ''' retrieve method regardless of ConnectToSession.
    ''' </summary>
    Friend Shared _session As New CDbSession("rechnung")

    ' connects this class to the given session
    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub

    ' disconnects this session
    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub

    Protected Overrides ReadOnly Property session As CDbSession
        Get
            If (_connectedSession IsNot Nothing) Then
                Return _connectedSession
            End If
            Return _session
        End Get
    End Property
    Protected Overrides ReadOnly Property tablename As String
        Get
            Return "vat_income"
        End Get
    End Property

    '' the necessary related objects, which are contained within objects
    Public Overrides Function GetForeignKeys() As List(Of ForeignKey)
        Dim res As New List(Of ForeignKey)
        ' Each row points to a kassenbon row through income_id.
        res.Add(New ForeignKey("income_id", "kassenbon", "id"))
        Return res
    End Function

    '' overriding the parent table used with foreign keys
    Public Overrides Function GetParentTable() As String
        Return "kassenbon"
    End Function

    Public Sub New()
        clear()
    End Sub

    ''' <summary>
    ''' Assigning Nothing to the Decimal fields stores 0, so a cleared object has rate 0 and amount
    ''' 0; id is not touched here.
    ''' </summary>
    Public Overrides Sub clear()
        income_id = 0
        vat_set = Nothing
        vat_value = Nothing


        hasError = False
        errMessage = ""
    End Sub


    ' insert a new Record from member attributes
    Public Sub insert()

        hasError = False
        Dim sess As CDbSession = session

        Try
            ' The AddParam calls follow the order of the @p1..@p3 placeholders, and the names
            ' passed do not match the placeholder names, so keep both in step when adding a
            ' column.
            sess.PrepareSelect("INSERT INTO vat_income (income_id, vat_set, vat_value) VALUES (@p1, @p2, @p3)")
            sess.AddParam("income_id", income_id, DbType.Int32)
            sess.AddParam("vat_set", vat_set, DbType.Decimal)
            sess.AddParam("vat_value", vat_value, DbType.Currency)
            sess.ExecuteSelect()

            ' Get insert ID 
            id = sess.GetId()

            sess.FinishSelect()

        Catch ex As Exception
            sess.AbortSelect()
            hasError = True
            errMessage = ex.Message
        End Try


        sess = Nothing
    End Sub

    '' updates the member row in table 
    Public Sub update()
        hasError = False
        Dim sess As CDbSession = session
        Try
            sess.PrepareSelect("UPDATE " & tablename & " SET income_id=@p1, vat_set=@p2, vat_value=@p3 WHERE id=@p20")
            sess.AddParam("income_id", income_id, DbType.Int32)
            sess.AddParam("vat_set", vat_set, DbType.Decimal)
            sess.AddParam("vat_value", vat_value, DbType.Currency)
            ' The id goes last to match @p20, which comes after the three SET placeholders in the
            ' statement.
            sess.AddParam("id", id, DbType.Int32, DataRowVersion.Original)

            sess.ExecuteSelect()
            sess.FinishSelect()

        Catch ex As Exception
            sess.AbortSelect()
            hasError = True
            errMessage = ex.Message
        End Try


        sess = Nothing
    End Sub

    '' reads member data from session 
    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            ' Read the Datas from database
            id = .Value("id", DbType.Int32)
            income_id = .Value("income_id", DbType.Single)
            vat_set = .Value("vat_set", DbType.Single)
            vat_value = .Value("vat_value", DbType.Currency)

        End With
    End Sub


    ''' <summary>
    ''' Returns every VAT row of one kassenbon row; income_id is copied from the argument instead of
    ''' being read from the row. The result is Nothing when ExecuteSelect reports failure, and an
    ''' emptied list when an exception occurs after the list was created.
    ''' </summary>
    Public Shared Function retrieveList(incomeID As Integer) As List(Of CIncomeVAT)
        Dim res As List(Of CIncomeVAT) = Nothing
        _hasError = False
        Dim sess As CDbSession = _session

        Dim vatForIncome As CIncomeVAT = Nothing

        Try
            sess.PrepareSelect("SELECT * FROM vat_income WHERE (income_id = @p)")
            sess.AddParam("income_id", incomeID, DbType.Int32, DataRowVersion.Original)

            If (sess.ExecuteSelect()) Then
                res = New List(Of CIncomeVAT)
                While (sess.Read)
                    vatForIncome = New CIncomeVAT()

                    ' Read the Datas from database
                    vatForIncome.id = sess.Value("id", DbType.Int32)
                    vatForIncome.income_id = incomeID
                    vatForIncome.vat_set = sess.Value("vat_set", DbType.Single)
                    vatForIncome.vat_value = sess.Value("vat_value", DbType.Currency)

                    res.Add(vatForIncome)
                End While
            End If

            sess.FinishSelect()
        Catch ex As Exception
            sess.AbortSelect()
            _hasError = True
            _errMessage = ex.Message
            If (res IsNot Nothing) Then res.Clear()
        End Try

        sess = Nothing
        Return res
    End Function

    ''' <summary>
    ''' Looks up the VAT row for one kassenbon row and one rate, returning only the first match, or
    ''' Nothing when no row matches or the select fails to execute.
    ''' </summary>
    Public Shared Function retrieveByIDAndVAT(incomeID As Integer, _vatSet As Decimal) As CIncomeVAT
        Dim res As CIncomeVAT = Nothing
        _hasError = False
        Dim sess As CDbSession = _session

        Try
            sess.PrepareSelect("SELECT * FROM vat_income WHERE (income_id = @p) AND (vat_set=@p2)")
            sess.AddParam("income_id", incomeID, DbType.Int32, DataRowVersion.Original)
            sess.AddParam("vat_set", _vatSet, DbType.Single)

            If (sess.ExecuteSelect()) Then
                If (sess.Read) Then
                    res = New CIncomeVAT()

                    ' Read the Datas from database
                    res.id = sess.Value("id", DbType.Int32)
                    res.income_id = incomeID
                    res.vat_set = sess.Value("vat_set", DbType.Single)
                    res.vat_value = sess.Value("vat_value", DbType.Currency)

                End If
            End If

            sess.FinishSelect()
        Catch ex As Exception
            sess.AbortSelect()
            _hasError = True
            _errMessage = ex.Message
        End Try

        sess = Nothing
        Return res
    End Function

    ''' <summary>
    ''' Collects rows whose rate is 0 across all kassenbon rows, returns them as base-class objects
    ''' and fills each through readData.
    ''' </summary>
    Public Shared Function retrieveBy0Vat() As List(Of CDbSessionObject)
        Dim res As List(Of CDbSessionObject) = Nothing
        Dim vat As CIncomeVAT = Nothing
        _hasError = False
        Dim sess As CDbSession = _session

        Try
            sess.PrepareSelect("SELECT * FROM vat_income WHERE (vat_set=@p2)")
            sess.AddParam("vat_set", 0, DbType.Single)

            If (sess.ExecuteSelect()) Then
                res = New List(Of CDbSessionObject)
                While (sess.Read)
                    vat = New CIncomeVAT()
                    vat.readData(_session)
                    res.Add(vat)
                End While
            End If

            sess.FinishSelect()
        Catch ex As Exception
            sess.AbortSelect()
            _hasError = True
            _errMessage = ex.Message
        End Try

        sess = Nothing
        Return res
    End Function

    ''' <summary>
    ''' Both bounds are inclusive: startid 10 and endId 12 return the rows whose income_id is 10, 11
    ''' or 12. The first AddParam binds the lower bound and the second the upper, so their order
    ''' must not be swapped.
    ''' </summary>
    Public Shared Function retrieveListForIncomes(startid As Integer, endId As Integer) As List(Of CIncomeVAT)
        Dim res As List(Of CIncomeVAT) = Nothing
        _hasError = False
        Dim sess As CDbSession = _session

        Dim vatForIncome As CIncomeVAT = Nothing

        Try
            sess.PrepareSelect("SELECT * FROM vat_income WHERE income_id >= @p1 and income_id <=@p2")
            sess.AddParam("income_id", startid, DbType.Int32)
            sess.AddParam("income_id", endId, DbType.Int32)

            If (sess.ExecuteSelect()) Then
                res = New List(Of CIncomeVAT)
                While (sess.Read)
                    vatForIncome = New CIncomeVAT()

                    ' Read the Datas from database
                    vatForIncome.id = sess.Value("id", DbType.Int32)
                    vatForIncome.income_id = sess.Value("income_id", DbType.Int32)
                    vatForIncome.vat_set = sess.Value("vat_set", DbType.Single)
                    vatForIncome.vat_value = sess.Value("vat_value", DbType.Currency)

                    res.Add(vatForIncome)
                End While
            End If

            sess.FinishSelect()
        Catch ex As Exception
            sess.AbortSelect()
            _hasError = True
            _errMessage = ex.Message
            If (res IsNot Nothing) Then res.Clear()
        End Try

        sess = Nothing
        Return res
    End Function

    ''' <summary>
    ''' Loads the whole vat_income table, following the same empty-list-on-exception rule as the
    ''' other list methods.
    ''' </summary>
    Public Shared Function retrieveList() As List(Of CIncomeVAT)
        Dim res As List(Of CIncomeVAT) = Nothing
        _hasError = False
        Dim sess As CDbSession = _session

        Dim vatForIncome As CIncomeVAT = Nothing

        Try
            sess.PrepareSelect("SELECT * FROM vat_income")

            If (sess.ExecuteSelect()) Then
                res = New List(Of CIncomeVAT)
                While (sess.Read)
                    vatForIncome = New CIncomeVAT()

                    ' Read the Datas from database
                    vatForIncome.id = sess.Value("id", DbType.Int32)
                    vatForIncome.income_id = sess.Value("income_id", DbType.Int32)
                    vatForIncome.vat_set = sess.Value("vat_set", DbType.Single)
                    vatForIncome.vat_value = sess.Value("vat_value", DbType.Currency)

                    res.Add(vatForIncome)
                End While
            End If

            sess.FinishSelect()
        Catch ex As Exception
            sess.AbortSelect()
            _hasError = True
            _errMessage = ex.Message
            If (res IsNot Nothing) Then res.Clear()
        End Try

        sess = Nothing
        Return res
    End Function


    ''' <summary>
    ''' Groups income positions by kassenbon id and rate and sums CVatData.calcVat over each group,
    ''' producing objects that are not yet inserted. Returns Nothing for a null or empty list. Every
    ''' element must be a CIncomePositionValue. Any exception is swallowed and the list built so far
    ''' is returned.
    ''' </summary>
    Friend Shared Function collectVAT(positions As List(Of CDbSessionObject)) As List(Of CIncomeVAT)
        Dim res As List(Of CIncomeVAT) = Nothing

        Try
            ' positionen aufsummieren
            Dim inexistingVat As CIncomeVAT = Nothing
            Dim pos As CIncomePositionValue = Nothing
            Dim vat As CIncomeVAT = Nothing
            ' aufsummieren:
            If (positions IsNot Nothing) AndAlso (positions.Count > 0) Then
                res = New List(Of CIncomeVAT)

                For Each pos In positions
                    inexistingVat = Nothing
                    For Each vat In res
                        ' A position with rate 0 never matches an existing entry, so each such
                        ' position gets its own result object. Example: two positions (income 5,
                        ' rate 19) share one entry whose vat_value is the sum of both calcVat
                        ' results, while two positions (income 5, rate 0) yield two entries.
                        If ((vat.income_id = pos.IncomeId) AndAlso (pos.Vat <> 0) AndAlso (vat.vat_set = pos.Vat)) Then
                            inexistingVat = vat
                            Exit For
                        End If
                    Next
                    If (inexistingVat Is Nothing) Then
                        inexistingVat = New CIncomeVAT()
                        inexistingVat.vat_set = pos.Vat
                        inexistingVat.income_id = pos.IncomeId
                        res.Add(inexistingVat)
                    End If
                    ' vat_value starts at 0 from clear, so the first position of a group sets its
                    ' amount and later ones add to it.
                    inexistingVat.vat_value += CVatData.calcVat(pos.Vat, pos.Sum)
                Next

            End If

        Catch ex1 As Exception

        End Try

        Return res
    End Function

    ''' <summary>
    ''' An unknown field name yields an empty string rather than Nothing or an exception.
    ''' </summary>
    Public Overrides Function GetValue(ByVal fieldName As String) As Object
        Select Case fieldName
            Case "id"
                Return id
            Case "income_id"
                Return income_id
            Case "vat_set"
                Return vat_set
            Case "vat_value"
                Return vat_value
        End Select
        Return ""
    End Function
    Public Overrides Sub SetValue(ByVal fieldName As String, ByVal value As Object, Optional ByVal onlyCheck As Boolean = False)
    End Sub

End Class
