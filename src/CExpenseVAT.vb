''' <summary>
''' Maps rows of the vat_expense table, one VAT total per rate for an ausgabe record, and builds
''' such totals from expense positions. collectVAT groups positions by expense id and rate and adds
''' up CVatData.calcVat per group; insert writes one total and retrieveList reads the totals of one
''' expense. Session choice and error reporting follow the position class: a connected session
''' overrides the own one for insert, retrieveList always uses the own one, and errors land in
''' hasError or the shared error fields.
''' </summary>
<ExportInfo("datum", "ausgabe", "")> _
Public Class CExpenseVAT
    Inherits CDbSessionObject

    Friend Shared _connectedSession As CDbSession = Nothing
    Friend Shared _session As New CDbSession("rechnung")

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
            Return "vat_expense"
        End Get
    End Property

    Public Overrides Function GetForeignKeys() As List(Of CDbSessionObject.ForeignKey)
        Dim ret As New List(Of CDbSessionObject.ForeignKey)
        ret.Add(New ForeignKey("expense_id", "ausgabe", "id"))

        Return ret
    End Function

    Public Overrides Function GetParentTable() As String
        Return "ausgabe"
    End Function

    Public expense_id As Integer
    Public vat_set As Decimal
    Public vat_value As Decimal

    Public Sub New()
        MyBase.New()
        Me.clear()
    End Sub

    Public Overrides Sub clear()
        expense_id = 0
        vat_set = 0.0
        vat_value = 0.0

        hasError = False
        errMessage = ""
    End Sub

    ''' <summary>
    ''' Adds this total as a new row and stores the generated id in the object; on failure hasError
    ''' and errMessage are set instead of an exception being thrown.
    ''' </summary>
    Public Sub insert()
        hasError = False
        Dim sess As CDbSession = Me.session

        Try
            sess.PrepareSelect("INSERT INTO vat_expense (expense_id, vat_set, vat_value) VALUES (@p1, @p2, @p3)")
            sess.AddParam("expense_id", expense_id, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("vat_set", vat_set, DbType.Decimal, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("vat_value", vat_value, DbType.Currency, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.ExecuteSelect()
            Me.id = sess.GetId
            sess.FinishSelect()

        Catch ex As Exception
            sess.AbortSelect()
            hasError = True
            errMessage = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' expense_id and vat_set are read through DbType.Single and converted into their Integer and
    ''' Decimal fields.
    ''' </summary>
    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            id = .Value("id", DbType.Int32)
            expense_id = .Value("expense_id", DbType.Single)
            vat_set = .Value("vat_set", DbType.Single)
            vat_value = .Value("vat_value", DbType.Currency)
        End With
    End Sub

    ''' <summary>
    ''' expense_id is filled from the argument rather than the column. Returns Nothing when the
    ''' select does not execute, and on an exception an emptied list or Nothing with the shared
    ''' error fields set.
    ''' </summary>
    Public Shared Function retrieveList(expenseID As Integer) As List(Of CExpenseVAT)
        Dim ret As List(Of CExpenseVAT) = Nothing
        CDbSessionObject._hasError = False
        Dim sess As CDbSession = CExpenseVAT._session
        Dim obj As CExpenseVAT = Nothing

        Try
            sess.PrepareSelect("SELECT * FROM vat_expense WHERE (expense_id = @p)")
            sess.AddParam("expense_id", expenseID, DbType.Int32, DataRowVersion.Original, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)

            If sess.ExecuteSelect = True Then
                ret = New List(Of CExpenseVAT)

                While sess.Read()
                    obj = New CExpenseVAT
                    obj.id = sess.Value("id", DbType.Int32)
                    obj.expense_id = expenseID
                    obj.vat_set = sess.Value("vat_set", DbType.Single)
                    obj.vat_value = sess.Value("vat_value", DbType.Currency)

                    ret.Add(obj)
                End While
            End If

            sess.FinishSelect()

        Catch ex As Exception
            sess.AbortSelect()
            CExpenseVAT._hasError = True
            CExpenseVAT._errMessage = ex.Message

            If (ret IsNot Nothing) Then
                ret.Clear()
            End If
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' Returns Nothing for an empty list. Positions merge only when expense id and rate match and
    ''' the rate is not 0, so each zero-rate position gets its own entry; e.g. expense 5 with
    ''' positions (19, 100), (19, 50), (0, 10), (0, 20) gives one rate-19 entry holding calcVat(19,
    ''' 100) + calcVat(19, 50) and two rate-0 entries.
    ''' </summary>
    Friend Shared Function collectVAT(positions As List(Of CExpensePositionData)) As List(Of CExpenseVAT)
        Dim ret As List(Of CExpenseVAT) = Nothing
        Dim vobj As CExpenseVAT = Nothing

        If positions.Count > 0 Then
            ret = New List(Of CExpenseVAT)
            For Each pos In positions
                vobj = Nothing
                ' Searches the totals built so far in order; the first match receives the amount.
                For Each ex In ret
                    If (ex.expense_id = pos.expenseId AndAlso pos.vat <> 0.0 AndAlso _
                        ex.vat_set = pos.vat) Then
                        vobj = ex
                        Exit For
                    End If
                Next

                If (vobj Is Nothing) Then
                    vobj = New CExpenseVAT
                    vobj.vat_set = pos.vat
                    vobj.expense_id = pos.expenseId
                    ret.Add(vobj)
                End If
                vobj.vat_value += CVatData.calcVat(pos.vat, pos.value)
            Next
        End If

        Return ret
    End Function

    ''' <summary>
    ''' Only column names are recognised; any other name returns an empty string.
    ''' </summary>
    Public Overrides Function GetValue(fieldName As String) As Object
        Select Case (fieldName)
            Case "id"
                Return Me.id
            Case "expense_id"
                Return expense_id
            Case "vat_set"
                Return vat_set
            Case "vat_value"
                Return vat_value
        End Select

        Return ""
    End Function
End Class
