' Maps rows of the lieferung_position table to CDeliveryPosition objects and writes them back. The
' instance methods insert and update work on one row through the session property. The shared
' methods retrieveList and removeAllPositionsOfDelivery work on all rows with a given
' lieferung_id, and they use the shared _session only. Every database call follows the same order:
' PrepareSelect, one AddParam per placeholder, ExecuteSelect, then FinishSelect on success or
' AbortSelect in the Catch block. Failures are not thrown but recorded, in hasError and errMessage
' for instance calls and in the shared _hasError and _errMessage for shared calls.
Imports System.Data.OleDb

Public Class CDeliveryPosition
    Inherits CDbSessionObject

    Public deliveryID As Integer
    Public ean As String
    Public barcode As String
    Public orderID As String
    Public name As String
    Public amount As Integer
    Public orderedAmount As Integer
    Public price As Decimal
    Public sum As Decimal

    ''' <summary>
    ''' Shared by all instances, so connecting a session redirects every instance's insert and
    ''' update at once, not just one object's.
    ''' </summary>
    Friend Shared _connectedSession As CDbSession = Nothing
    Friend Shared _session As CDbSession = New CDbSession("artikel")

    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub

    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub

    Protected Overrides ReadOnly Property session() As CDbSession
        Get
            ' Example: after ConnectToSession(s), insert and update run on s; after
            ' DisconnectFromSession they fall back to _session.
            If _connectedSession IsNot Nothing Then
                Return _connectedSession
            End If
            Return _session
        End Get
    End Property

    Protected Overrides ReadOnly Property tablename() As String
        Get
            Return "lieferung_position"
        End Get
    End Property

    Public Sub New()
        clear()
    End Sub

    ''' <summary>
    ''' id is assigned between clear, which sets it to 0, and retrieve; calling clear after the
    ''' assignment would reset id to 0 again.
    ''' </summary>
    Public Sub New(ByVal _id As Integer)
        clear()
        id = _id
        retrieve()
    End Sub

    Public Overrides Sub clear()
        id = 0
        deliveryID = 0
        ean = ""
        barcode = ""
        orderID = ""
        name = ""
        amount = 0
        orderedAmount = 0
        price = 0D
        sum = 0D
        hasError = False
        errMessage = ""
    End Sub

    Public Sub insert()

        ' Reset before each attempt so hasError reflects only this insert.
        hasError = False
        With session
            Try
                ' The AddParam calls below bind @p1 to @p9 in the same order; keep the column
                ' list, the placeholders and the AddParam calls aligned when adding a column.
                .PrepareSelect("INSERT INTO lieferung_position (lieferung_id,artikelnummer,barcode,bestellnummer,bezeichnung,gelieferte_menge, bestellte_menge,ek_preis,ek_summe) VALUES (@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9) ")
                .AddParam("lieferung_id", deliveryID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("artikelnummer", ean, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("barcode", barcode, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bestellnummer", orderID, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bezeichnung", name, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("gelieferte_menge", amount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bestellte_menge", orderedAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("ek_preis", price, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("ek_summe", sum, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                ' id is taken after execution and before FinishSelect; if any step throws, id
                ' keeps its previous value and only the error fields change.
                id = .GetId()
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try
        End With

    End Sub

    ''' <summary>
    ''' Uses the same column mapping as retrieveList but does not set id, so the object keeps
    ''' whatever id it already had.
    ''' </summary>
    Public Overrides Sub readData(ByRef sess As CDbSession)

        With sess

            deliveryID = .Value("lieferung_id", DbType.Int32)
            ean = .Value("artikelnummer", DbType.AnsiString)
            barcode = .Value("barcode", DbType.AnsiString)
            orderID = .Value("bestellnummer", DbType.AnsiString)
            name = .Value("bezeichnung", DbType.AnsiString)
            amount = .Value("gelieferte_menge", DbType.Int32)
            orderedAmount = .Value("bestellte_menge", DbType.Int32)
            price = .Value("ek_preis", DbType.Currency)
            sum = .Value("ek_summe", DbType.Currency)

        End With

    End Sub

    Public Sub update()

        hasError = False
        With session
            Try
                ' The WHERE placeholder is named @p20, but it is bound by the tenth AddParam call,
                ' the id, which comes after the nine column values.
                .PrepareSelect("UPDATE lieferung_position SET lieferung_id=@p1,artikelnummer=@p2,barcode=@p3,bestellnummer=@p4,bezeichnung=@p5,gelieferte_menge=@p6,bestellte_menge=@p7,ek_preis=@p8,ek_summe=@p9 " &
                               " WHERE id=@p20")
                .AddParam("lieferung_id", deliveryID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("artikelnummer", ean, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("barcode", barcode, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bestellnummer", orderID, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bezeichnung", name, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("gelieferte_menge", amount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bestellte_menge", orderedAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("ek_preis", price, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("ek_summe", sum, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)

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

    ''' <summary>
    ''' orderByField is concatenated into the SQL text, not bound, so only letters, digits,
    ''' underscore, space, comma, dot and square brackets pass. Example: "name DESC, id" passes;
    ''' "name; x" fails at ';'. Nothing yields False, and an empty string yields True.
    ''' </summary>
    Private Shared Function IsSafeOrderBy(ByVal s As String) As Boolean
        If s Is Nothing Then Return False
        For Each ch As Char In s
            If Not (Char.IsLetterOrDigit(ch) OrElse "_ ,.[]".IndexOf(ch) >= 0) Then Return False
        Next
        Return True
    End Function

    Public Shared Function retrieveList(ByVal _deliveryID As Integer, Optional ByVal orderByField As String = "") As List(Of CDeliveryPosition)
        Dim lst As List(Of CDeliveryPosition) = Nothing

        _hasError = False
        With _session
            Dim obj As CDeliveryPosition = Nothing
            Try
                ' An empty or rejected orderByField silently drops the ORDER BY clause without
                ' setting any error flag.
                .PrepareSelect("SELECT * FROM lieferung_position WHERE lieferung_id=@p1" & IIf(orderByField <> "" AndAlso IsSafeOrderBy(orderByField), " ORDER BY " & orderByField, ""))
                .AddParam("lieferung_id", _deliveryID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)

                ' If ExecuteSelect returns False, lst stays Nothing, so callers must handle
                ' Nothing as well as an empty list.
                If .ExecuteSelect() Then
                    lst = New List(Of CDeliveryPosition)
                    While .Read()
                        obj = New CDeliveryPosition

                        ' Unlike readData, this also copies id, so each listed object carries the
                        ' key that update uses in its WHERE clause.
                        obj.id = .Value("id", DbType.Int32)
                        obj.deliveryID = .Value("lieferung_id", DbType.Int32)
                        obj.ean = .Value("artikelnummer", DbType.AnsiString)
                        obj.barcode = .Value("barcode", DbType.AnsiString)
                        obj.orderID = .Value("bestellnummer", DbType.AnsiString)
                        obj.name = .Value("bezeichnung", DbType.AnsiString)
                        obj.amount = .Value("gelieferte_menge", DbType.Int32)
                        obj.orderedAmount = .Value("bestellte_menge", DbType.Int32)
                        obj.price = .Value("ek_preis", DbType.Currency)
                        obj.sum = .Value("ek_summe", DbType.Currency)

                        lst.Add(obj)
                    End While
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                ' The caller gets Nothing if the failure came before the list was created, and an
                ' empty list otherwise; only _hasError tells a failed read apart from a delivery
                ' without positions.
                If Not lst Is Nothing Then
                    lst.Clear()
                End If
            End Try
        End With

        Return lst

    End Function

    ''' <summary>
    ''' Deletes every position of the delivery in one statement through _session, never the
    ''' connected session, and reports the outcome only through _hasError and _errMessage.
    ''' </summary>
    Public Shared Sub removeAllPositionsOfDelivery(ByVal _deliveryID As Integer)

        _hasError = False
        With _session
            Try
                .PrepareSelect("DELETE FROM lieferung_position WHERE lieferung_id=@p1")
                .AddParam("lieferung_id", _deliveryID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)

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
