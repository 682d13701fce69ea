' Loads and saves bonus rules from the "bonus" table and uses them to work out how many bonus
' credits a receipt earns. CBonus maps one row to fields and back through a CDbSession, either the
' session handed to ConnectToSession or else its own. CBonusSystemChecker loads an agency's bonus
' system, bonus actions and premium system once in its constructor, and checkReceipt then scores
' receipts against them. In per-action mode, special product or service matches run first; every
' position they or the sum rules consume goes into posIdList, so later sum rules skip it.
' posIdList is cleared at the start of each checkReceipt call.
Imports System.Data.OleDb

Public Class CBonus
    Inherits CDbSessionObject

    Public typ As bonusType
    Public ean As String
    Public credits As Integer
    Public value As Decimal
    Public bonusActionID As Integer

    Public name As String

    ''' <summary>
    ''' When set, this session replaces __session for every CBonus query, so callers can run bonus
    ''' reads and writes on a session they already hold.
    ''' </summary>
    Friend Shared _connectedSession As CDbSession = Nothing
    Protected Shared _tablename As String = "bonus"
    Protected Shared __session As CDbSession = New CDbSession("bonus")

    Public Overloads Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub

    Public Overloads Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub

    ''' <summary>
    ''' Returns the connected session if there is one, otherwise the class's own "bonus" session, so
    ''' all static and instance methods pick the same session.
    ''' </summary>
    Friend Overloads Shared ReadOnly Property _session As CDbSession
        Get
            If _connectedSession Is Nothing Then
                Return __session
            End If
            Return _connectedSession
        End Get
    End Property

    Protected Overrides ReadOnly Property session() As CDbSession
        Get
            Return _session
        End Get
    End Property

    Protected Overrides ReadOnly Property tablename As String
        Get
            Return _tablename
        End Get
    End Property

    Public Sub New() ' constructor
        clear()
    End Sub

    ''' <summary>
    ''' Resets all fields first, so that fields retrieve does not fill keep their defaults rather
    ''' than stale values.
    ''' </summary>
    Public Sub New(_id As Integer) ' constructor
        clear()
        id = _id
        retrieve()
    End Sub

    Public Overrides Sub clear()
        typ = 0
        ean = ""
        credits = 0
        value = 0
        bonusActionID = 0
        name = ""

        hasError = False
        errMessage = ""
    End Sub

    ''' <summary>
    ''' Maps external field names to fields; both "bezeichnung" and "name" set name, and unknown
    ''' names are ignored without error. "id" is not accepted here, though GetValue returns it.
    ''' </summary>
    Public Overrides Sub SetValue(fieldName As String, _value As Object, Optional onlyCheck As Boolean = False)
        Select Case fieldName
            Case "typ"
                typ = CType(_value, Integer)
            Case "credits"
                credits = CType(_value, Integer)
            Case "valueInCash"
                value = CType(_value, Decimal)
            Case "ean"
                ean = CType(_value, String)
            Case "action_id"
                bonusActionID = CType(_value, Integer)
            Case "bezeichnung", "name"
                name = CType(_value, String)
        End Select
    End Sub

    ''' <summary>
    ''' Returns Nothing for any field name not listed, so callers cannot tell an unknown name from
    ''' an empty value.
    ''' </summary>
    Public Overrides Function GetValue(fieldName As String) As Object
        Select Case fieldName
            Case "id"
                Return id
            Case "typ"
                Return typ
            Case "credits"
                Return credits
            Case "valueInCash"
                Return value
            Case "ean"
                Return ean
            Case "action_id"
                Return bonusActionID
            Case "bezeichnung", "name"
                Return name
        End Select
        Return Nothing
    End Function

    ''' <summary>
    ''' Errors are not rethrown; they are reported through hasError and errMessage, which are reset
    ''' at the start, and id then keeps its old value.
    ''' </summary>
    Public Sub insert() ' INSERT ######################################################
        Dim sess As CDbSession
        hasError = False
        sess = session ' be sure that there is no open select
        Try
            sess.PrepareSelect("INSERT INTO " & tablename & " (typ, ean, credits, valueInCash, action_id, bezeichnung) VALUES (@p1, @p2, @p3, @p4, @p5, @p6)")
            ' OleDb binds parameters by position, so the AddParam calls must keep the same order
            ' as the @p1 to @p6 placeholders.
            sess.AddParam("typ", typ, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
            sess.AddParam("ean", ean, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
            sess.AddParam("credits", credits, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
            sess.AddParam("valueInCash", value, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
            sess.AddParam("action_id", bonusActionID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
            sess.AddParam("bezeichnung", name, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
            sess.ExecuteSelect()
            ' The new row's id is read before FinishSelect, while the insert is still active on
            ' the session.
            id = sess.GetId
            sess.FinishSelect()
        Catch ex As Exception
            ' Ends the pending statement so that the shared session is free for the next query.
            sess.AbortSelect()
            hasError = True
            errMessage = ex.Message
        End Try
        sess = Nothing
    End Sub

    ''' <summary>
    ''' Column names differ from field names: valueInCash fills value and bezeichnung fills name.
    ''' The caller must have the session positioned on a row by Read.
    ''' </summary>
    Public Overrides Sub readData(ByRef sess As CDbSession)
        id = sess.Value("id", DbType.Int32)
        typ = sess.Value("typ", DbType.Int32)
        ean = sess.Value("ean", DbType.AnsiString)
        credits = sess.Value("credits", DbType.Int32)
        value = sess.Value("valueInCash", DbType.Currency)
        bonusActionID = sess.Value("action_id", DbType.Int32)
        name = sess.Value("bezeichnung", DbType.AnsiString)
    End Sub

    ''' <summary>
    ''' Allows only letters, digits, underscore, whitespace, commas, dots and square brackets, e.g.
    ''' "credits, [typ]" passes but "typ;DROP" fails.
    ''' </summary>
    Private Shared Function isSafeOrderBy(field As String) As Boolean
        Return System.Text.RegularExpressions.Regex.IsMatch(field, "^[\w\s,\.\[\]]+$")
    End Function

    ''' <summary>
    ''' Returns Nothing if ExecuteSelect reports failure, an empty list if an exception happens
    ''' after the list was made, and otherwise one CBonus per row. Errors go to the shared _hasError
    ''' and _errMessage, not to an instance.
    ''' </summary>
    Public Overloads Shared Function retrieveList(Optional orderByField As String = "") As List(Of CDbSessionObject)
        Dim li As List(Of CDbSessionObject) = Nothing ' Create new List object.
        Dim obj As CBonus
        _hasError = False
        Dim sess As CDbSession = _session ' be sure that there is no open select
        obj = Nothing
        Try
            ' An order field that fails isSafeOrderBy is silently dropped and the rows come back
            ' unsorted rather than raising an error.
            sess.PrepareSelect("SELECT * FROM " & _tablename & IIf(orderByField <> "" AndAlso isSafeOrderBy(orderByField), " ORDER BY " & orderByField, ""))

            If sess.ExecuteSelect Then
                li = New List(Of CDbSessionObject)
                While sess.Read
                    obj = New CBonus
                    ' readData reads from _session, which is the same session held in sess unless
                    ' the connected session changes while the loop is running.
                    obj.readData(_session)
                    li.Add(obj)
                End While
            End If
            sess.FinishSelect()
        Catch ex As Exception
            sess.AbortSelect()
            _hasError = True
            _errMessage = ex.Message
            If li IsNot Nothing Then
                li.Clear()
            End If
        End Try
        sess = Nothing
        Return li
    End Function

    ''' <summary>
    ''' Same behaviour as the overload above, but only rows whose action_id equals the given id;
    ''' checkPosition and the special checks use it to load one action's bonuses.
    ''' </summary>
    Public Overloads Shared Function retrieveList(_bonusActionID As Integer, Optional orderByField As String = "") As List(Of CDbSessionObject)
        Dim li As List(Of CDbSessionObject) = Nothing ' Create new List object.
        Dim obj As CBonus
        _hasError = False
        Dim sess As CDbSession = _session ' be sure that there is no open select
        obj = Nothing
        Try
            sess.PrepareSelect("SELECT * FROM " & _tablename & " WHERE action_id=@p1" & IIf(orderByField <> "" AndAlso isSafeOrderBy(orderByField), " ORDER BY " & orderByField, ""))
            sess.AddParam("action_id", _bonusActionID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
            If sess.ExecuteSelect Then
                li = New List(Of CDbSessionObject)
                While sess.Read
                    obj = New CBonus
                    obj.readData(_session)
                    li.Add(obj)
                End While
            End If
            sess.FinishSelect()
        Catch ex As Exception
            sess.AbortSelect()
            _hasError = True
            _errMessage = ex.Message
            If li IsNot Nothing Then
                li.Clear()
            End If
        End Try
        sess = Nothing
        Return li
    End Function

    Public Sub update() ' UPDATE ######################################################
        Dim sess As CDbSession
        hasError = False
        sess = session ' be sure that there is no open select
        Try
            ' The seventh parameter binds to @p30 purely by its position, so id must stay the last
            ' AddParam call.
            sess.PrepareSelect("UPDATE " & tablename & " SET typ=@p1, ean=@p2, credits=@p3, valueInCash=@p4, action_id=@p5, bezeichnung=@p6 WHERE id=@p30")
            sess.AddParam("typ", typ, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
            sess.AddParam("ean", ean, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
            sess.AddParam("credits", credits, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
            sess.AddParam("valueInCash", value, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
            sess.AddParam("action_id", bonusActionID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
            sess.AddParam("bezeichnung", name, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
            ' Errors are reported through hasError and errMessage the same way as in insert.
            sess.AddParam("id", id, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, CByte(2))
            sess.ExecuteSelect()
            sess.FinishSelect()
        Catch ex As Exception
            sess.AbortSelect()
            hasError = True
            errMessage = ex.Message
        End Try
        sess = Nothing
    End Sub

End Class

''' <summary>
''' Scores a receipt against an agency's bonus configuration. The constructor must have found a
''' bonus system, or every check returns 0.
''' </summary>
Class CBonusSystemChecker
    Implements IDisposable

    Private bs As CBonusSystem
    Private ps As CPremiumSystem
    Private baList As List(Of CDbSessionObject)
    ''' <summary>
    ''' Position numbers already used for credits during the current checkReceipt call; it is shared
    ''' by all check methods so a consumed position is not counted again by later sum rules.
    ''' </summary>
    Private posIdList As New List(Of Integer)


    ''' <summary>
    ''' baList and ps stay Nothing when the agency has no bonus system, and the check methods test
    ''' for that.
    ''' </summary>
    Public Sub New(agencyUID As String)
        bs = CBonusSystem._retrieve(agencyUID)
        If bs IsNot Nothing Then
            baList = CBonusAction.retrieveList(agencyUID, "")
            ps = CPremiumSystem._retrieve(agencyUID)
        End If
    End Sub

    Public Function isActive() As Boolean
        If bs Is Nothing Then
            Return False
        End If
        Return bs.activated
    End Function

    ''' <summary>
    ''' Returns the premium system's minCredits, or 0 when there is no premium system.
    ''' </summary>
    Public Function checkBonusPointChangeLimit() As Integer
        If ps Is Nothing Then
            Return 0
        End If
        Return ps.minCredits
    End Function

    ''' <summary>
    ''' Returns 0 when there is no bonus system, no positions, or the system is not activated. Only
    ''' article and service positions count toward the sums.
    ''' </summary>
    Public Function checkReceipt(receiptDate As Date, positions As List(Of CDbSessionObject)) As Integer
        Dim pos As CIncomePositionValue
        Dim sumAll As Decimal
        Dim result As Integer = 0

        If bs Is Nothing OrElse positions Is Nothing Then
            Return result
        End If

        sumAll = 0
        posIdList.Clear()

        If isActive() Then
            If bs.individualBonus = False Then
                For Each pos In positions
                    If pos.ProductKind = EProductKind.article OrElse pos.ProductKind = EProductKind.service Then
                        sumAll += pos.Sum
                    End If
                Next
                ' In once mode the whole receipt earns bs.credits if it reaches the threshold,
                ' e.g. sumAll 80 with standardBonus 50 gives bs.credits, and 40 gives 0.
                If bs.once Then
                    result = IIf(sumAll >= bs.standardBonus, bs.credits, 0)
                Else
                    If bs.standardBonus <> 0 Then
                        ' Otherwise one credit per full standardBonus, e.g. sumAll 47.50 with
                        ' standardBonus 10 gives Floor(4.75) = 4. A zero threshold yields 0
                        ' instead of dividing by zero.
                        result = Math.Floor(sumAll / bs.standardBonus)
                    Else
                        result = 0
                    End If
                End If
            Else
                result = checkPositions(receiptDate, positions)
            End If
        End If
        Return result
    End Function

    ''' <summary>
    ''' Special product and service matches are scored before the sum rules, so their positions are
    ''' already in posIdList when the sum rules skip processed positions. The order of these calls
    ''' therefore decides which rule gets a position.
    ''' </summary>
    Private Function checkPositions(receiptDate As Date, positions As List(Of CDbSessionObject)) As Integer
        Dim result As Integer
        If baList IsNot Nothing Then
            ' Begin and Finish surround all of the per-action bonus queries on the bonus system's
            ' session.
            CBonusSystem._session.Begin()
            result = checkPositionsSpecial(receiptDate, positions)
            For Each ba As CBonusAction In baList
                ' An action applies when the receipt date is on or after validFrom and either
                ' validTo is Date.MinValue, meaning no end date, or the date is on or before
                ' validTo.
                If ba.validFrom <= receiptDate AndAlso (ba.validTo.Equals(Date.MinValue) OrElse receiptDate <= ba.validTo) Then
                    ' posIdList is not reset between actions, so positions consumed by an earlier
                    ' action's sum rules are skipped by later actions.
                    result += checkPosition(ba, positions)
                End If
            Next
            CBonusSystem._session.Finish()
        End If

        Return result
    End Function

    ''' <summary>
    ''' Runs the three sum rules in a fixed order, services, then products, then whole invoice.
    ''' Positions taken by an earlier rule are excluded from the later ones.
    ''' </summary>
    Private Function checkPosition(ba As CBonusAction, positions As List(Of CDbSessionObject)) As Integer
        Dim bonusList As List(Of CDbSessionObject)
        Dim result As Integer = 0

        bonusList = CBonus.retrieveList(ba.id)
        If bonusList IsNot Nothing Then
            result += checkOnServices(bonusList, positions)
            result += checkOnProducts(bonusList, positions)
            result += checkOnProductsAndServices(bonusList, positions)
        End If
        Return result
    End Function

    ''' <summary>
    ''' For each position, the first valid action that gives it special credits wins. Exit For
    ''' leaves only the action loop, so the position earns nothing from later actions, and product
    ''' matches are tried before service matches.
    ''' </summary>
    Private Function checkPositionsSpecial(receiptDate As Date, positions As List(Of CDbSessionObject)) As Integer
        Dim result As Integer = 0
        Dim pos As CIncomePositionValue
        Dim ba As CBonusAction
        Dim val As Integer = 0

        If positions Is Nothing OrElse baList Is Nothing Then Return 0

        For Each pos In positions
            For Each ba In baList
                If ba.validFrom <= receiptDate AndAlso (ba.validTo.Equals(Date.MinValue) OrElse receiptDate <= ba.validTo) Then
                    'products
                    val = checkOnSepcialProducts(ba, pos)
                    If val > 0 Then
                        result += val
                        Exit For
                    End If
                    'services
                    val = checkOnSepcialServices(ba, pos)
                    If val > 0 Then
                        result += val
                        Exit For
                    End If
                End If
            Next
        Next
        Return result
    End Function

    ''' <summary>
    ''' Reloads the action's bonus list for every position. Every matching bonus adds its credits,
    ''' so two bonuses with the same ean both count for one position.
    ''' </summary>
    Private Function checkOnSepcialProducts(ba As CBonusAction, pos As CIncomePositionValue) As Integer
        Dim result As Integer = 0
        Dim blist As List(Of CDbSessionObject)
        Dim bonus As CBonus

        blist = CBonus.retrieveList(ba.id)
        If blist IsNot Nothing Then
            For Each bonus In blist
                If bonus.typ = bonusType.bonusOnSepcifiedProduct Then
                    If pos.ProductKind = EProductKind.article AndAlso pos.ArticleNo = bonus.ean Then
                        result += bonus.credits
                        ' Marks the position as consumed so the sum rules leave it out. The same
                        ' number can be added more than once, which hasPosProcessed tolerates.
                        posIdList.Add(pos.PositionNo)
                    End If
                End If
            Next
        End If

        Return result
    End Function

    Private Function checkOnSepcialServices(ba As CBonusAction, pos As CIncomePositionValue) As Integer
        Dim result As Integer = 0
        Dim blist As List(Of CDbSessionObject)
        Dim bonus As CBonus

        ' Like checkOnSepcialProducts but for bonusOnSepcifiedService bonuses, and it likewise
        ' adds the position to posIdList on a match.
        blist = CBonus.retrieveList(ba.id)
        If blist IsNot Nothing Then
            For Each bonus In blist
                If bonus.typ = bonusType.bonusOnSepcifiedService Then
                    ' This matches positions whose ProductKind is service and whose ArticleNo equals the
                    ' bonus ean.
                    If pos.ProductKind = EProductKind.service AndAlso pos.ArticleNo = bonus.ean Then
                        result += bonus.credits
                        posIdList.Add(pos.PositionNo)
                    End If
                End If
            Next
        End If

        Return result
    End Function

    ''' <summary>
    ''' For each bonusOnServiceSum bonus, adds up the service positions not yet processed and awards
    ''' credits per full value step.
    ''' </summary>
    Private Function checkOnServices(blist As List(Of CDbSessionObject), ByRef positions As List(Of CDbSessionObject)) As Integer
        Dim result As Integer = 0
        ' sum is declared outside the bonus loop and is not reset. A second bonus of the same type
        ' finds every service position already processed, so it reuses the total gathered for the
        ' first bonus.
        Dim sum As Decimal = 0
        Dim bonus As CBonus

        If positions IsNot Nothing AndAlso blist IsNot Nothing Then
            For Each bonus In blist
                If bonus.typ = bonusType.bonusOnServiceSum Then
                    For Each pos As CIncomePositionValue In positions
                        If Not hasPosProcessed(pos.PositionNo) AndAlso pos.ProductKind = EProductKind.service Then
                            sum += pos.Sum
                            posIdList.Add(pos.PositionNo)
                        End If
                    Next
                    If bonus.value <> 0 Then
                        ' Credits equal the number of full value steps times credits, e.g. sum
                        ' 125, value 50, credits 3 gives Floor(2.5) * 3 = 6. A zero value gives
                        ' nothing.
                        result += Math.Floor(sum / bonus.value) * bonus.credits
                    End If
                End If
            Next
        End If

        Return result
    End Function

    ''' <summary>
    ''' Same scheme as checkOnServices, for article positions and bonusOnProductSum bonuses, with
    ''' the same non-reset sum.
    ''' </summary>
    Private Function checkOnProducts(blist As List(Of CDbSessionObject), ByRef positions As List(Of CDbSessionObject)) As Integer
        Dim result As Integer = 0
        Dim sum As Decimal = 0
        Dim bonus As CBonus

        If positions IsNot Nothing AndAlso blist IsNot Nothing Then
            For Each bonus In blist
                If bonus.typ = bonusType.bonusOnProductSum Then
                    For Each pos As CIncomePositionValue In positions
                        If Not hasPosProcessed(pos.PositionNo) AndAlso pos.ProductKind = EProductKind.article Then
                            sum += pos.Sum
                            posIdList.Add(pos.PositionNo)
                        End If
                    Next
                    If bonus.value <> 0 Then
                        result += Math.Floor(sum / bonus.value) * bonus.credits
                    End If
                End If
            Next
        End If

        Return result
    End Function

    ''' <summary>
    ''' Same scheme for bonusOnWholeInvoice bonuses, taking article and service positions that the
    ''' service and product rules have not already consumed.
    ''' </summary>
    Private Function checkOnProductsAndServices(blist As List(Of CDbSessionObject), ByRef positions As List(Of CDbSessionObject)) As Integer
        Dim result As Integer = 0
        Dim sum As Decimal = 0
        Dim bonus As CBonus

        If positions IsNot Nothing AndAlso blist IsNot Nothing Then
            For Each bonus In blist
                If bonus.typ = bonusType.bonusOnWholeInvoice Then
                    For Each pos As CIncomePositionValue In positions
                        If Not hasPosProcessed(pos.PositionNo) AndAlso (pos.ProductKind = EProductKind.article OrElse pos.ProductKind = EProductKind.service) Then
                            sum += pos.Sum
                            posIdList.Add(pos.PositionNo)
                        End If
                    Next
                    If bonus.value <> 0 Then
                        result += Math.Floor(sum / bonus.value) * bonus.credits
                    End If
                End If
            Next
        End If

        Return result
    End Function

    ''' <summary>
    ''' Linear scan of posIdList, which is enough for receipt-sized lists; duplicates in the list do
    ''' not change the result.
    ''' </summary>
    Private Function hasPosProcessed(id As Integer) As Boolean
        For Each pid As Integer In posIdList
            If pid = id Then
                Return True
            End If
        Next
        Return False
    End Function

#Region "IDisposable Support"
    Private disposedValue As Boolean = False        ' So ermitteln Sie überflüssige Aufrufe

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                If baList IsNot Nothing Then
                    baList.Clear()
                End If
                posIdList.Clear()
            End If
        End If
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
