' Keeps inventory counts in the [inventur] table, with one [inventur_position] row for each
' stocked article. It uses the prepare, add-parameter, execute and finish helpers inherited from
' CDbObjectGeneric on one shared connection, and Create hands out a single shared instance built
' on first use. NewInventory inserts the header row and fetches its id. It then fills the
' positions through CreateInventoryList and writes the computed target value back with
' UpdateInventory. Later calls read the header with GetInventory, record counted amounts per
' position with UpdateInventoryPosCounted and delete an inventory with its positions through
' RemoveInventory. Most operations catch their own exceptions and report failure only as Nothing
' or False.
Partial Public Class CInventory
    Inherits CDbObjectGeneric

    ''' <summary>
    ''' Shared slot for the instance handed out by Create; it stays Nothing until a connection could
    ''' be obtained.
    ''' </summary>
    Protected Shared this As CInventory

    Public Shared Function Create() As CInventory
        ' If CreateInstance could not get a connection, this stays Nothing, so the next call tries
        ' again instead of keeping the failed result.
        If this Is Nothing Then
            this = CreateInstance()
        End If

        Return this
    End Function

    Public Shared Function CreateInstance() As CInventory
        Dim result As CInventory = Nothing

        ' Asks the database manager for the connection named "artikel"; when that yields Nothing,
        ' no instance is built and Nothing is returned.
        Dim con As OleDb.OleDbConnection = CDatabaseManager.Create.GetConnection("artikel", "")

        If Not con Is Nothing Then
            result = New CInventory(con)
        End If

        Return result
    End Function

    ''' <summary>
    ''' The connection and the optional transaction go into the inherited connection and transaction
    ''' fields, which the prepare and execute helpers work on.
    ''' </summary>
    Public Sub New(_connection As OleDb.OleDbConnection, _
                   Optional _transaction As OleDb.OleDbTransaction = Nothing)
        connection = _connection
        transaction = _transaction
    End Sub

    ''' <summary>
    ''' In-memory copy of one [inventur] header; UpdateInventory and GetInventory map value to
    ''' warenwertSOLL and countedValue to warenwertIST.
    ''' </summary>
    Friend Class CInventoryData
        Implements IDisposable

        Public id As Integer
        Public dateInventory As Date
        Public responsible As String
        Public value As Decimal
        Public countedValue As Decimal
        Public remark As String
        Public closed As Boolean
        Public positions As List(Of CInventoryPosData) = New List(Of CInventoryPosData)

        Public Sub New()
            id = 0
            responsible = "Admin"
            value = 0
            countedValue = 0
            remark = ""
            closed = False
            ' The constructor sets positions back to Nothing after the field initializer ran, so
            ' records built here, including those from GetInventory and NewInventory, carry no
            ' list until one is assigned.
            positions = Nothing
        End Sub

#Region "IDisposable Support"
        Private disposedValue As Boolean = False        ' So ermitteln Sie überflüssige Aufrufe

        Public Sub add(pos As CInventoryPosData)
            positions.Add(pos)
        End Sub

        ''' <summary>
        ''' Builds a position from an article: ean becomes article_number, bnc becomes bnc_number
        ''' and the stock amount becomes the Decimal debit. The position is linked to this record's
        ''' current id, so id should be set before adding.
        ''' </summary>
        Public Sub add(article As CArticleData)
            With article
                Dim posData As CInventoryPosData = New CInventoryPosData

                posData.article_number = .ean
                posData.bnc_number = .bnc
                posData.debit = CDec(.stockAmount)
                posData.price = .price
                posData.inventory_id = id

                positions.Add(posData)

            End With
        End Sub

        ' IDisposable
        Protected Overridable Sub Dispose(disposing As Boolean)
            If Not Me.disposedValue Then
                If disposing Then
                    ' Only the positions list is released here; it is cleared rather than set to
                    ' Nothing, and a missing list is tolerated.
                    If positions IsNot Nothing Then
                        positions.Clear()
                    End If
                End If
            End If
            Me.disposedValue = True
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Ändern Sie diesen Code nicht. Fügen Sie Bereinigungscode oben in Dispose(disposing As Boolean) ein.
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub
#End Region


    End Class

    ''' <summary>
    ''' One [inventur_position] row; id identifies the row itself, inventory_id links it to its
    ''' header.
    ''' </summary>
    Friend Class CInventoryPosData

        Public id As Integer
        Public inventory_id As Integer
        Public bnc_number As String
        Public article_number As String
        Public debit As Decimal
        Public actual As Decimal
        Public price As Decimal
        Public articleGroup As String

    End Class

    ''' <summary>
    ''' Returns the new inventory record, or Nothing if any step throws, in which case AbortSelect
    ''' runs first.
    ''' </summary>
    Friend Function NewInventory( _
                                  _date As Date, _
                                  _responsible As String) As CInventoryData
        Dim result As CInventoryData = Nothing

        Try
            PrepareSelect("INSERT INTO [inventur] (datum, verantwortlich) VALUES (@p1, @p2)")

            ' The parameters are added in the order of the placeholders, which matters because
            ' OleDb binds parameters by position, not by name.
            AddParam("datum", _date, DbType.Date, , , True)
            AddParam("verantwortlich", _responsible, DbType.AnsiString, , , True)

            ExecuteSelect()

            result = New CInventoryData

            With result
                .dateInventory = _date
                .responsible = _responsible
                .closed = False
                ' GetId is called directly after the insert and before CreateInventoryList
                ' prepares its own statements.
                .id = GetId()
                .remark = ""
                .countedValue = 0
                ' CreateInventoryList must run before UpdateInventory, because it computes .value,
                ' which UpdateInventory then stores in warenwertSOLL.
                Dim errs As List(Of String) = CreateInventoryList(result)
                UpdateInventory(result)

                ' A Nothing list means no article insert failed; otherwise the failed article
                ' names are shown one per line, and the inventory is still returned.
                If Not errs Is Nothing Then
                    Dim err As String = "Bei folgenden Artikeln sind Fehler aufgetreten. Bitte überprüfen Sie die Artikel. " & vbCrLf & vbCrLf
                    For Each el As String In errs
                        err = err & el & vbCrLf
                    Next
                    MsgBox(err, MsgBoxStyle.OkOnly, "Hinweis")
                End If
            End With

        Catch ex As Exception
            AbortSelect()
            result = Nothing
        End Try

        Return result
    End Function

    Friend Sub UpdateInventory( _
                                inventory As CInventoryData)

        Dim sql As String = "UPDATE [inventur] SET datum=@p1, verantwortlich=@p2, warenwertIST=@p3, warenwertSOLL=@p4, bemerkung=@p5, abgeschlossen=@p6 WHERE (id=@p)"

        Try
            PrepareSelect(sql)

            With inventory
                AddParam("datum", .dateInventory, DbType.Date, , , True)
                AddParam("verantwortlich", .responsible, DbType.AnsiString, , , True)
                AddParam("warenwertIST", .countedValue, DbType.Currency, , , True)
                AddParam("warenwertSOLL", .value, DbType.Currency, , , True)
                AddParam("bemerkung", .remark, DbType.AnsiString, , , True)
                AddParam("abgeschlossen", .closed, DbType.Boolean, , , True)
                ' id is added last to match the placeholder in the WHERE clause at the end of the
                ' statement.
                AddParam("id", .id, DbType.Int32, , , True)
            End With

            ExecuteSelect()
            FinishSelect()

        Catch ex As Exception
            ' Failures are not reported to the caller, so NewInventory cannot tell whether the
            ' computed value was stored.
            AbortSelect()
        End Try

    End Sub

    Friend Function GetInventory( _
                id As Integer) As CInventoryData

        Dim sql As String = "SELECT * FROM [inventur] WHERE (id=@p)"
        Dim result As CInventoryData = Nothing

        Try
            PrepareSelect(sql)

            AddParam("id", id, DbType.Int32, , , True)

            ' When the query fails or finds no row, result stays Nothing; positions are not loaded
            ' here.
            If ExecuteSelect() Then
                If Read() Then
                    result = New CInventoryData

                    With result
                        .closed = CBool(Value("abgeschlossen", "Boolean"))
                        .dateInventory = CDate(Value("datum", "Date"))
                        .countedValue = CDec(Value("warenwertIST", "Decimal"))
                        ' id is taken from the argument, not read back from the row.
                        .id = id
                        .remark = CStr(Value("bemerkung", "String"))
                        .responsible = CStr(Value("verantwortlich", "String"))
                        .value = CDec(Value("warenwertSOLL", "Decimal"))
                    End With

                End If
            End If

            FinishSelect()

        Catch ex As Exception
            AbortSelect()
        End Try

        Return result

    End Function

    Friend Function RemoveInventory(inventoryID As Integer) As Boolean
        Dim result As Boolean

        Try
            PrepareSelect("DELETE FROM [inventur] WHERE (id = @param)")

            AddParam("id", inventoryID, DbType.Int32, DataRowVersion.Original, , ParameterDirection.Input, True)

            ' The header delete and the positions delete both run between LeaveTransactionOpen and
            ' TransactionCanBeClosed; an exception in either ends in the Catch below, which calls
            ' AbortSelect and returns False.
            ExecuteSelect()
            LeaveTransactionOpen()
            RemoveAllPositionsOfInventory(inventoryID)

            TransactionCanBeClosed()
            FinishSelect()

            ' True means only that nothing threw: an unknown id deletes no rows and still returns
            ' True.
            result = True
        Catch ex As Exception
            AbortSelect()
            result = False
        End Try

        Return result
    End Function

    ''' <summary>
    ''' Inserts one position per on-stock article, group by group, and totals their purchase value
    ''' into inventory.value. Returns Nothing when every insert succeeded, otherwise one "name
    ''' entity" string per failed article.
    ''' </summary>
    Private Function CreateInventoryList(ByRef inventory As CInventoryData) As List(Of String)
        Dim result As List(Of String) = Nothing
        Dim ipData As List(Of CDbSessionObject)
        Dim agData As List(Of CArticleGroupData)
        Dim value As Decimal = 0
        Dim posCount As Integer = 0

        agData = CArticleGroupData.retrieveList("")

        posCount = 0

        For Each ag As CArticleGroupData In agData
            ' Articles of each group come sorted by the bezeichnung column; a group that yields
            ' Nothing is skipped and gets no prepared statement.
            ipData = CArticleData.retrieveListByGroup(ag.id, "bezeichnung")

            If Not ipData Is Nothing Then

                ' One insert statement is prepared per group and reused for all its articles, with
                ' LeaveTransactionOpen here and TransactionCanBeClosed after the group's last
                ' article.
                PrepareSelect("INSERT INTO [inventur_position] (inventur_id, interne_artikel_nr, bnc_nummer, soll, ist, ek_preis, warengruppe) VALUES (@p1, @p2, @p3, @p4, @p5, @p6, @p7)")
                LeaveTransactionOpen()

                For Each ap As CArticleData In ipData
                    Try
                        With ap
                            ' Articles not on stock get no position and add nothing to the value.
                            If .onStock Then
                                ' da die prozedur scheinbar einen seiteneffekt hat (open transaction),
                                ' müssen wir die parameter hier jedesmal neu anlegen.

                                cmd.Parameters.Clear()

                                AddParam("inventur_id", inventory.id, DbType.Int32, , , True)
                                AddParam("interne_artikel_nr", .ean, DbType.AnsiString, , , True)
                                AddParam("bnc_nummer", .bnc, DbType.AnsiString, , , True)
                                AddParam("soll", .stockAmount, DbType.Decimal, , , True)
                                ' The counted amount starts at 0 and is later set per position by
                                ' UpdateInventoryPosCounted.
                                AddParam("ist", 0, DbType.Decimal, , , True)
                                AddParam("ek_preis", .pricePurchase, DbType.Currency, , , True)
                                AddParam("warengruppe", .groupid, DbType.Int32, , , True)

                                ' Each line is rounded to cents before summing, using Math.Round's
                                ' default round-half-to-even rule: 3 units at 1.255 give 3.765,
                                ' which becomes 3.76.
                                value = value + Math.Round(CDec(.stockAmount) * .pricePurchase, 2)
                                posCount = posCount + 1
                                ExecuteSelect()
                            End If
                        End With
                    Catch ex As Exception
                        ' The error list is created only on the first failure, so callers can test
                        ' for Nothing to see that no article failed.
                        If result Is Nothing Then
                            result = New List(Of String)
                        End If

                        result.Add(ap.name & " " & ap.entity)

                    End Try
                    ' The running total is written after every article, so inventory.value holds
                    ' the sum so far even when a later article throws.
                    inventory.value = value
                Next

                TransactionCanBeClosed()
                FinishSelect()

                ipData.Clear()

            End If
        Next

        Return result
    End Function

    Private Sub CreateInventoryListold(ByRef _
                                       inventory As CInventoryData)

        Dim ipData As List(Of CDbSessionObject)
        Dim agData As List(Of CArticleGroupData)
        Dim value As Decimal = 0
        Dim posCount As Integer = 0

        agData = CArticleGroupData.retrieveList("")

        PrepareSelect("INSERT INTO [inventur_position] (inventur_id, interne_artikel_nr, bnc_nummer, soll, ist, ek_preis, warengruppe) VALUES (@p1, @p2, @p3, @p4, @p5, @p6, @p7)")

        For Each ag As CArticleGroupData In agData
            ipData = CArticleData.retrieveListByGroup(ag.id, "bezeichnung")

            If Not ipData Is Nothing Then

                For Each ap As CArticleData In ipData
                    Try
                        With ap
                            If .onStock Then
                                ' da die prozedur scheinbar einen seiteneffekt hat (open transaction),
                                ' müssen wir die parameter hier jedesmal neu anlegen.

                                cmd.Parameters.Clear()

                                AddParam("inventur_id", inventory.id, DbType.Int32, , , True)
                                AddParam("interne_artikel_nr", .ean, DbType.AnsiString, , , True)
                                AddParam("bnc_nummer", .bnc, DbType.AnsiString, , , True)
                                AddParam("soll", .stockAmount, DbType.Decimal, , , True)
                                AddParam("ist", 0, DbType.Decimal, , , True)
                                AddParam("ek_preis", .pricePurchase, DbType.Currency, , , True)
                                AddParam("warengruppe", .groupid, DbType.Int32, , , True)

                                value = value + Math.Round(CDec(.stockAmount) * .pricePurchase, 2)
                                posCount = posCount + 1

                            End If
                        End With
                        ExecuteSelect()
                    Catch ex As Exception

                    End Try
                    inventory.value = value
                Next

                ipData.Clear()

            End If
        Next

        FinishSelect()

    End Sub

    ''' <summary>
    ''' Writes the counted amount (ist) of a single position row, found by the position's own id
    ''' rather than the inventory id; failures are swallowed after AbortSelect.
    ''' </summary>
    Friend Sub UpdateInventoryPosCounted( _
                                       id As Integer, _
                                       amountCounted As Decimal)
        Dim sql As String = "UPDATE [inventur_position] SET ist=@p1 WHERE (id=@p)"

        Try
            PrepareSelect(sql)

            AddParam("ist", amountCounted, DbType.Decimal, , , True)
            AddParam("id", id, DbType.Int32, , , True)

            ExecuteSelect()
            FinishSelect()

        Catch ex As Exception
            AbortSelect()
        End Try

    End Sub

    ''' <summary>
    ''' Has no handler of its own, so its exceptions reach the caller; inside RemoveInventory they
    ''' land in that method's Catch.
    ''' </summary>
    Protected Sub RemoveAllPositionsOfInventory(inventoryID As Integer)

        PrepareSelect("DELETE FROM [inventur_position] WHERE (inventur_id = @param)")

        AddParam("inventur_id", inventoryID, DbType.Int32, DataRowVersion.Original, , ParameterDirection.Input, True)

        ExecuteSelect()
        FinishSelect()
    End Sub

End Class
