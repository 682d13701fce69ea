' Reads and writes purchase orders ("bestellung") and their line items ("bestellung_position")
' through the query helpers inherited from CDbObjectGeneric, and builds suggested order lines from
' articles whose stock has fallen below its minimum. Every database method follows the same cycle:
' PrepareSelect sets the SQL, AddParam binds values in placeholder order, ExecuteSelect runs it,
' and FinishSelect or AbortSelect ends it. Methods that write an order and its positions together
' call LeaveTransactionOpen before the nested position methods, which run their own Prepare/Finish
' cycle, and call TransactionCanBeClosed and ConnectionCanBeClosed afterwards. COrderValue and
' COPosValue carry the row data between callers and these methods.
Imports System.Data.OleDb

Partial Public Class COrder
    Inherits CDbObjectGeneric

#Region "\\\\\\\\\\\\\\\\\\\\\\\\\\\ Static ///////////////////////////"
    ''' <summary>
    ''' Cached shared instance handed out by Create; it stays Nothing until a connection could be
    ''' opened.
    ''' </summary>
    Protected Shared [this] As COrder
    Public Shared Function Create() As COrder
        ' When CreateInstance yields Nothing because no connection was available, nothing is
        ' cached, so the next call tries again.
        If ([this] Is Nothing) Then [this] = CreateInstance()
        Return [this]
    End Function

    Public Shared Function CreateInstance() As COrder
        Dim obj As COrder = Nothing

        ' The connection is requested under the name "artikel" with an empty second argument; a
        ' Nothing result makes this method return Nothing instead of an object without a
        ' connection.
        Dim open As System.Data.OleDb.OleDbConnection = calrodex.CDatabaseManager.Create().GetConnection("artikel", "")
        If Not open Is Nothing Then
            obj = New COrder(open)
        End If

        Return obj
    End Function

#End Region

    ''' <summary>
    ''' Stores the connection and the optional transaction in the inherited fields that the query
    ''' helpers use; without a transaction, RemoveOrderPositions skips its own FinishSelect.
    ''' </summary>
    Sub New(ByVal _connection As System.Data.OleDb.OleDbConnection, _
            Optional ByVal _transaction As System.Data.OleDb.OleDbTransaction = Nothing)
        connection = _connection
        transaction = _transaction
    End Sub


#Region "---------- combined tables and db structure---------"

    Public Class COrderValue
        Public saveDate As DateTime

        ''' <summary>
        ''' Declared as Object rather than DateTime so that Nothing can stand for "no date" and be
        ''' written as DBNull by AddNew and UpdateOrder.
        ''' </summary>
        Public orderDate As Object
        Public deliveryDate As Object
        Public staffId As Integer
        Public distributorId As Integer
        Public deliveryOk As Boolean

        Public orderId As Integer
    End Class
    ''' <summary>
    ''' One order line; an id of 0 marks a line not yet stored, which UpdateSimple_Positions inserts
    ''' instead of updating.
    ''' </summary>
    Public Class COPosValue
        Public id As Integer

        Public artno As String
        Public barcode As String
        Public orderno As String

        Public amount As Integer
        Public name As String
        Public price As Decimal
        Public sum As Decimal

        Public deliveredAmount As Integer
        Public size As String
    End Class

#End Region

    ''' <summary>
    ''' Returns the id of the new order row as reported by GetId; on an error the message is shown
    ''' in a message box and no exception reaches the caller.
    ''' </summary>
    Public Function AddNew(ByVal value As COrderValue, _
                           ByVal positions As List(Of COPosValue)) As Integer
        AddNew = 0

        Try
            ' The maximum id is read before the insert so that an unchanged GetId result can be
            ' recognised as a failed insert.
            With value
                ' Check for maximum ID
                Dim oldMax As Object = GetMaxId("bestellung")
                '
                PrepareSelect _
                    ("INSERT INTO bestellung (" & _
                    " speicherdatum, " & _
                    "bestelldatum, " & _
                    "mitarbeiter, " & _
                    "lieferant, " & _
                    "lieferdatum, " & _
                    "lieferung_vollstaendig" & _
                     ") VALUES (@param1, @param2, @param3, @param4, @param5, @param6)")
                ' The six values are bound in the same order as @param1 to @param6, since the
                ' placeholders are matched by position; saveDate is passed as text in the current
                ' culture's date format.
                AddParam("speicherdatum", .saveDate.ToString, DbType.DateTime, DataRowVersion.Current, OleDbType.DBTimeStamp, ParameterDirection.Input, True)
                ' IIf evaluates both branches, which is harmless here because both are plain
                ' values; a Nothing date becomes DBNull so the column is stored empty.
                AddParam("bestelldatum", IIf(.orderDate Is Nothing, DBNull.Value, .orderDate), DbType.DateTime, DataRowVersion.Current, OleDbType.DBDate, ParameterDirection.Input, True)
                AddParam("mitarbeiter", .staffId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                AddParam("lieferant", .distributorId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                AddParam("lieferdatum", IIf(.deliveryDate Is Nothing, DBNull.Value, .deliveryDate), DbType.DateTime, DataRowVersion.Current, OleDbType.DBDate, ParameterDirection.Input, True)
                AddParam("lieferung_vollstaendig", .deliveryOk, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)

                ExecuteSelect()

                ' Obtain new ID
                AddNew = GetId()

                ' The insert counts as successful only when GetId gave a nonzero id that differs
                ' from the earlier maximum; otherwise the exception below sends control to the
                ' Catch block.
                If AddNew <> 0 _
                        And oldMax <> AddNew Then
                    If Not positions Is Nothing Then
                        ' The positions are written inside LeaveTransactionOpen and the two close
                        ' calls, because AddPositions ends its own insert with FinishSelect while
                        ' the order insert is still active.
                        LeaveTransactionOpen()
                        '
                        AddPositions(AddNew, positions)
                        '
                        TransactionCanBeClosed()
                        ConnectionCanBeClosed()
                    End If

                    FinishSelect()
                Else
                    Throw New Exception("Datensatz konnte nicht angelegt werden")
                End If
            End With
        Catch ex As Exception
            ' Ends the unfinished command sequence before the error is shown.
            AbortSelect()

            MsgBox(ex.Message, , "Fehler")
        End Try
    End Function

    ''' <summary>
    ''' Returns an empty string on success and a German error text with the exception message on
    ''' failure, so callers check the string instead of catching exceptions.
    ''' </summary>
    Public Function RemoveOrder(ByVal id As Integer) As String
        RemoveOrder = ""

        Try
            ' Remove parent object
            PrepareSelect("DELETE FROM bestellung WHERE (id = @param)")
            AddParam("id", id, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True)
            ' Position rows are deleted only when the delete of the order row reported success.
            If (ExecuteSelect()) Then
                ' Remove positions
                RemoveOrderPositions(id)
            End If

            FinishSelect()
        Catch ex As Exception
            AbortSelect()

            RemoveOrder = "Kunde konnte wegen eines internen Fehlers nicht gelöscht werden." + vbCr + vbCr + ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Deletes every position belonging to the order; when a transaction object exists, the method
    ''' ends the sequence itself with FinishSelect, otherwise the caller's FinishSelect does it.
    ''' </summary>
    Protected Sub RemoveOrderPositions(ByVal orderId As Integer)
        ' If Transaction object is provided
        ' we may close it here now
        Dim closeTransaction As Boolean = IIf(transaction Is Nothing, False, True)

        PrepareSelect("DELETE FROM bestellung_position WHERE (bestelllisten_id = @param)")
        AddParam("bestelllisten_id", orderId, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True)
        '
        ExecuteSelect()

        If closeTransaction = True Then
            FinishSelect()
        End If
    End Sub

#Region "---------- Positions of Treatments ----------------"

    ''' <summary>
    ''' Binds the nine values of one line in the column order of the INSERT prepared by AddPositions
    ''' and runs it; the caller must have prepared that command and cleared the previous parameters.
    ''' </summary>
    Protected Sub AddPosition(ByVal value As COPosValue, ByVal orderId As Integer)
        With value
            ' Insert Positions
            AddParam("artikelnummer", .artno, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("barcode", .barcode, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("bestellnummer", .orderno, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("bezeichnung", .name, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("menge", .amount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("gelieferte_menge", .deliveredAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("bestelllisten_id", orderId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("ek_preis", .price, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("ek_summe", .sum, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)

            ' Execute the SQL command
            ExecuteSelect()
        End With
    End Sub

    ''' <summary>
    ''' Inserts each line of valList under order id, reusing one prepared INSERT; an empty list
    ''' inserts nothing and only finishes the command, and a Nothing list raises an exception in the
    ''' loop.
    ''' </summary>
    Protected Sub AddPositions(ByVal id As Integer, _
                               ByVal valList As List(Of COPosValue))
        PrepareSelect( _
         "INSERT INTO [bestellung_position] (" & _
         "artikelnummer, " & _
         "barcode, " & _
         "bestellnummer, " & _
         "bezeichnung, " & _
         "menge, " & _
         "gelieferte_menge, " & _
         "bestelllisten_id, " & _
         "ek_preis, " & _
         "ek_summe" & _
         ") VALUES (@Param1, @Param2, @Param3, @Param4, @Param5, @Param6, @Param7, @Param8, @Param9)")

        ' The parameters are cleared per line, because otherwise AddPosition would append a second
        ' set of nine to the same command.
        For Each vlp As COPosValue In valList
            ' Reset parameter list
            cmd.Parameters.Clear()

            AddPosition(vlp, id)
        Next

        ' Close procedure
        FinishSelect()
    End Sub

#End Region

#Region "---------- database access methods ----------------"

    ''' <summary>
    ''' Returns Nothing when no order row with that id exists; orderId has no declared type and is
    ''' bound as Int32.
    ''' </summary>
    Friend Function GetOrder(ByVal orderId) As COrderValue
        GetOrder = Nothing

        PrepareSelect("SELECT * FROM bestellung WHERE (id = @param)")
        AddParam("id", orderId, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True)

        If (ExecuteSelect()) Then
            If (Read()) Then
                GetOrder = New COrderValue()
                '
                With GetOrder
                    .orderId = orderId

                    ' Nullable date columns are read into the Object fields, so a missing date
                    ' remains distinguishable from a real one.
                    .orderDate = Value("bestelldatum", DbType.Date)

                    .deliveryDate = Value("lieferdatum", DbType.Date)
                    .deliveryOk = Value("lieferung_vollstaendig", DbType.Boolean)

                    .staffId = Value("mitarbeiter", DbType.Int32)
                    .distributorId = Value("lieferant", DbType.Int32)
                    .saveDate = Value("speicherdatum", DbType.Date)
                End With
            End If
        End If

        FinishSelect()
    End Function

    ''' <summary>
    ''' Always returns a list, which is empty when the query fails or the order has no lines.
    ''' </summary>
    Friend Function GetPositions(ByVal orderId As Integer) As List(Of COPosValue)
        GetPositions = New List(Of COPosValue)

        PrepareSelect("SELECT * FROM bestellung_position WHERE (bestelllisten_id = @param)")
        AddParam("bestelllisten_id", orderId, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True)

        If ExecuteSelect() Then
            While Read()
                Dim pos As New COPosValue()
                '
                With pos
                    .id = Value("id", DbType.Int32)

                    .artno = Value("artikelnummer", DbType.AnsiString)
                    .barcode = Value("barcode", DbType.AnsiString)
                    .orderno = Value("bestellnummer", DbType.AnsiString)

                    .name = Value("bezeichnung", DbType.AnsiString)

                    .amount = Value("menge", DbType.Int32)
                    .deliveredAmount = Value("gelieferte_menge", DbType.Int32)

                    .price = Value("ek_preis", DbType.Currency)
                    .sum = Value("ek_summe", DbType.Currency)
                End With

                GetPositions.Add(pos)
            End While
        End If

        FinishSelect()
    End Function


    ''' <summary>
    ''' An omitted deliverDate is DateTime.MinValue, which is replaced by today's date; for example,
    ''' calling with only id 12 writes today as the delivery date of order 12 and sets the
    ''' completion flag to True.
    ''' </summary>
    Friend Sub MarkOrderAsDelivered(ByVal id As Integer, _
                                    Optional ByVal deliverDate As DateTime = Nothing)
        Try
            PrepareSelect("UPDATE bestellung SET lieferdatum=@p1, lieferung_vollstaendig=@p2 WHERE id=@p3")
            AddParam("lieferdatum", IIf(deliverDate.Equals(DateTime.MinValue), DateTime.Today, deliverDate), DbType.DateTime, DataRowVersion.Current, OleDbType.DBDate, ParameterDirection.Input, True)
            AddParam("lieferung_vollstaendig", True, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("id", id, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True)
            '
            ExecuteSelect()
            '
            FinishSelect()
        Catch ex As Exception
            AbortSelect()

            MsgBox(ex.Message, , "Fehler")
        End Try
    End Sub

    ''' <summary>
    ''' Overwrites all header fields of the order given by Value.orderId and, when positions is not
    ''' Nothing, replaces every stored line with the given list; exceptions are not caught here.
    ''' </summary>
    Friend Sub UpdateOrder(ByVal Value As COrderValue, _
                              ByVal positions As List(Of COPosValue))
        PrepareSelect _
            ("UPDATE bestellung SET " & _
             "speicherdatum=@param1, " & _
             "bestelldatum=@param2, " & _
             "mitarbeiter=@param3, " & _
             "lieferant=@param4, " & _
             "lieferdatum=@param5, " & _
             "lieferung_vollstaendig=@param6 " & _
             "WHERE id=@param7")

        With Value
            AddParam("speicherdatum", .saveDate.ToString, DbType.DateTime, DataRowVersion.Current, OleDbType.DBTimeStamp, ParameterDirection.Input, True)
            AddParam("bestelldatum", IIf(.orderDate Is Nothing, DBNull.Value, .orderDate), DbType.DateTime, DataRowVersion.Current, OleDbType.DBDate, ParameterDirection.Input, True)
            AddParam("mitarbeiter", .staffId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("lieferant", .distributorId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("lieferdatum", IIf(.deliveryDate Is Nothing, DBNull.Value, .deliveryDate), DbType.DateTime, DataRowVersion.Current, OleDbType.DBDate, ParameterDirection.Input, True)
            AddParam("lieferung_vollstaendig", .deliveryOk, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)

            ' The id is bound last because it fills @param7 in the WHERE clause.
            AddParam("id", .orderId, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True)

            ExecuteSelect()
            '
            ' Add positions to the database
            If Not positions Is Nothing Then
                ' The same bracketing as in AddNew keeps the order update and the replacement of
                ' its lines in one sequence.
                LeaveTransactionOpen()
                '
                UpdateComplex_PositionsOfTreatment(.orderId, positions)
                '
                TransactionCanBeClosed()
                ConnectionCanBeClosed()
            End If
        End With

        FinishSelect()
    End Sub


    ''' <summary>
    ''' Replaces the lines of the order rather than matching them: all existing rows are deleted
    ''' first and every entry of vlist is inserted again, so the id values held in vlist are not
    ''' used.
    ''' </summary>
    Friend Sub UpdateComplex_PositionsOfTreatment(ByVal orderId As Integer, _
                                                  ByVal vlist As List(Of COPosValue))

        ' Delete current list
        PrepareSelect("DELETE FROM bestellung_position WHERE (bestelllisten_id = @param)")
        AddParam("bestelllisten_id", orderId, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True)
        '
        ExecuteSelect()

        ' Add all entries
        AddPositions(orderId, vlist)

        FinishSelect()
    End Sub

    ''' <summary>
    ''' Updates lines with a positive id in place and inserts the lines with id 0 afterwards; for
    ''' example, ids 5, 0 and 7 update rows 5 and 7 and insert one new row.
    ''' </summary>
    Friend Sub UpdateSimple_Positions(ByVal orderId As Integer, _
                                      ByVal vlist As List(Of COPosValue))
        ' Execute per entry
        Dim update_done As Boolean = False

        ' Update existing entries
        PrepareSelect("UPDATE bestellung_position SET " & _
                      "bestelllisten_id=@p0, " & _
                      "artikelnummer=@p1, " & _
                      "barcode=@p2, " & _
                      "bestellnummer=@p3, " & _
                      "bezeichnung=@p4, " & _
                      "menge=@p5, " & _
                      "gelieferte_menge=@p6, " & _
                      "ek_preis=@p7, " & _
                      "ek_summe=@p8 " & _
                      "WHERE id=@p9")
        ' Each existing line reuses the prepared UPDATE with a freshly cleared parameter set.
        For Each vlp As COPosValue In vlist
            ' Reset parameter list
            cmd.Parameters.Clear()

            With vlp
                If (.id > 0) Then
                    AddParam("bestelllisten_id", orderId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)

                    AddParam("artikelnummer", .artno, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                    AddParam("barcode", .barcode, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                    AddParam("bestellnummer", .orderno, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                    AddParam("bezeichnung", .name, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                    AddParam("menge", .amount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                    AddParam("gelieferte_menge", .deliveredAmount, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)

                    AddParam("ek_preis", .price, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                    AddParam("ek_summe", .sum, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)

                    AddParam("id", .id, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)

                    ' Execute the SQL command
                    ExecuteSelect()
                Else
                    ' The flag only records that at least one line has no positive id; those lines
                    ' are collected in the second pass, which keeps only the ones whose id is
                    ' exactly 0.
                    update_done = True
                End If
            End With
        Next

        ' Add remaining entries to the database
        If update_done = True Then
            Dim newItems As New List(Of COPosValue)
            For Each vlp As COPosValue In vlist
                With vlp
                    If (.id = 0) Then newItems.Add(vlp)
                End With
            Next
            ' AddPositions prepares its own INSERT, replacing the UPDATE command used above.
            AddPositions(orderId, newItems)
        End If

        ' Close procedure
        FinishSelect()
    End Sub

    ''' <summary>
    ''' Returns the value of column colName in the "bestellung" row whose "id" equals orderID.
    ''' </summary>
    Friend Function GetCol(ByVal orderID As Integer, ByVal colName As String)
        Return GetColumnByName("bestellung", orderID, "id", colName)
    End Function

#End Region

    ''' <summary>
    ''' Builds suggested order lines for one distributor from every article whose stock is below its
    ''' minimum; returns Nothing when the query fails or throws, and shows no message in that case.
    ''' </summary>
    Friend Function FindArticlesToOrder(ByVal distributorId As Integer, _
                                        Optional ByVal moreAsMinimum As Integer = 0, _
                                        Optional ByVal roundToBundle As Boolean = False) As List(Of COPosValue)
        ' Result
        FindArticlesToOrder = Nothing

        '
        Dim pos As COPosValue = Nothing

        Try
            '
            PrepareSelect("SELECT * FROM artikel WHERE (lagermenge < mindest_lagermenge) AND (lieferant=@p1)")
            AddParam("lieferant", distributorId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)

            If ExecuteSelect() Then
                FindArticlesToOrder = New List(Of COPosValue)

                While Read()
                    ' Create element
                    pos = New COPosValue()

                    With pos
                        ' Article fields are copied under different column names than the position
                        ' table uses, such as interne_artikel_nr into artno.
                        .artno = Value("interne_artikel_nr", DbType.AnsiString)
                        .barcode = Value("bnc_nummer", DbType.AnsiString)
                        .orderno = Value("bestellnummer", DbType.AnsiString)

                        .name = Value("bezeichnung", DbType.AnsiString) + ", " + Value("einheit", DbType.AnsiString)
                        ' The quantity fills the stock up to its minimum plus the extra amount;
                        ' with minimum 10, stock 3 and moreAsMinimum 2 the amount is 9, and since
                        ' the query only returns articles below their minimum it is at least 1
                        ' plus the extra amount.
                        .amount = Value("mindest_lagermenge", DbType.Int32) - Value("lagermenge", DbType.Int32) + moreAsMinimum

                        Dim bqty As Integer = Value("gebinde", DbType.Int32)
                        ' Rounding applies only for bundles larger than one unit; with amount 9
                        ' and bundle size 4, mul is 2 and the remainder 1 raises the amount to 12,
                        ' while an amount of 8 would stay unchanged.
                        If roundToBundle And bqty > 1 Then
                            Dim mul As Integer = .amount \ bqty
                            If .amount Mod bqty <> 0 Then .amount = (mul + 1) * bqty
                        End If

                        .price = Value("preis_ek", DbType.Currency)

                        ' The line sum is computed after rounding, so it covers the full bundles
                        ' that are ordered.
                        .sum = .price * .amount

                        ' Add entry to list
                        FindArticlesToOrder.Add(pos)
                    End With
                End While
            End If

            FinishSelect()
        Catch ex As Exception
            AbortSelect()

        End Try
    End Function
End Class
