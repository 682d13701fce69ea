''' <summary>
''' Answers article queries and books stock movements against the "artikel" database connection,
''' through one shared CArticle instance that Create makes on first use. Each query runs through the
''' same base-class cycle of PrepareSelect, AddParam, ExecuteSelect, Read and Value, then
''' FinishSelect, with AbortSelect in the exception handlers; the guarded queries fall back to
''' False, Nothing or an empty string when a step throws. Lookups by id, EAN or barcode load a
''' CArticleData and treat id 0 as not found. Goods movements change stock through CArticleData and
''' log each row through CStockArticleProtocol. The list variants open sessions on both classes
''' before the first row and then commit both together or roll both back.
''' </summary>
Public Class CArticleTriple
    Public ean, artNo As String
    Public amount As Integer
End Class

Public Class CArticle
    Inherits CDbObject

    ''' <summary>
    ''' Cached shared instance. It stays Nothing while no connection can be obtained, so Create
    ''' tries again on each call until one succeeds.
    ''' </summary>
    Private Shared [this] As CArticle

    ''' <summary>
    ''' Shared access point used by the movement lists and by CArticleChoice. It can return Nothing
    ''' when the "artikel" connection is unavailable.
    ''' </summary>
    Public Shared Function Create() As CArticle
        If [this] Is Nothing Then [this] = CreateInstance()
        Return [this]
    End Function

    ''' <summary>
    ''' Builds a new uncached object on the "artikel" connection each time it is called, or returns
    ''' Nothing if the database manager gives no connection.
    ''' </summary>
    Public Shared Function CreateInstance() As CArticle
        Dim obj As CArticle = Nothing

        Dim conn As OleDb.OleDbConnection = CDatabaseManager.Create().GetConnection("artikel", "")

        If conn IsNot Nothing Then
            obj = New CArticle(conn)
        End If
        Return obj
    End Function

    ''' <summary>
    ''' The optional transaction is stored next to the connection for the base-class query methods
    ''' to use.
    ''' </summary>
    Public Sub New(ByVal _connection As OleDb.OleDbConnection, Optional ByVal _transaction As OleDb.OleDbTransaction = Nothing)
        Me.connection = _connection
        Me.transaction = _transaction
    End Sub

    ''' <summary>
    ''' Reads only the first row of warengruppe_lu for the id. FinishSelect runs whether or not the
    ''' select succeeded, and no Try surrounds this method, so an exception reaches the caller
    ''' without AbortSelect.
    ''' </summary>
    Public Overrides Function GetGroupnameById(ByVal groupId As Int32) As String
        Dim groupName As String = 0
        Me.PrepareSelect("SELECT bezeichnung FROM warengruppe_lu WHERE id=@p1")
        Me.AddParam("id", groupId, DbType.Int32, DataRowVersion.Original, OleDb.OleDbType.Error, ParameterDirection.Input, True)
        If ExecuteSelect() Then
            Me.Read()
            groupName = Me.Value("bezeichnung", "String")
        End If
        Me.FinishSelect()
        Return groupName
    End Function

    ''' <summary>
    ''' Checks Exist first, so an unknown article number yields an empty string without a group
    ''' lookup. The group id comes back as Object from GetColumnByArticleNo and is converted to
    ''' Int32 on assignment.
    ''' </summary>
    Public Overrides Function GetGroupname(ByVal artId As String) As String
        Dim groupName As String = ""

        If Exist(artId) Then
            Dim groupId As Int32 = Me.GetColumnByArticleNo(artId, "warengruppe")
            groupName = Me.GetGroupnameById(groupId)
        End If

        Return groupName
    End Function

    ''' <summary>
    ''' Runs the INSERT through the select cycle and then asks the base class for the id. If any
    ''' step throws, AbortSelect replaces FinishSelect and 0 is returned.
    ''' </summary>
    Friend Function AddNewArticleGroupOld(ByVal name As String) As Int32
        Dim id As Int32 = 0
        Try
            Me.PrepareSelect("INSERT INTO warengruppe_lu (bezeichnung) VALUES (@param1)")
            Me.AddParam("bezeichnung", name, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            Me.ExecuteSelect()
            id = Me.GetId()
            Me.FinishSelect()
        Catch ex As Exception
            Me.AbortSelect()
        End Try

        Return id
    End Function

    ''' <summary>
    ''' Fills a new CArticleData with the given values and inserts it. When no group is passed,
    ''' group id 0 is stored.
    ''' </summary>
    Public Overrides Sub AddNewAuto(ByVal ean As String, ByVal barcode As String, ByVal name As String, ByVal amount As Int32, Optional ByVal group As Int32 = 0)
        Dim newArt As New CArticleData
        newArt.ean = ean
        newArt.bnc = barcode
        newArt.name = name
        newArt.stockAmount = amount
        newArt.groupid = group
        newArt.insert()
    End Sub

    ''' <summary>
    ''' The CArticleData constructor loads the record itself. An id of 0 afterwards means nothing
    ''' was found, and the caller receives Nothing. The EAN and barcode variants below follow the
    ''' same rule.
    ''' </summary>
    Friend Function GetDataByID(ByVal id As Int32) As CArticleData
        Dim newObj As New CArticleData(id)
        If newObj.id = 0 Then
            Return Nothing
        Else
            Return newObj
        End If
    End Function

    Friend Function GetDataByEAN(ByVal artId As String) As CArticleData
        Dim newObj As New CArticleData(artId, ESearchKind.byEAN)

        If newObj.id = 0 Then
            Return Nothing
        Else
            Return newObj
        End If
    End Function
    Friend Function GetDataByBarcode(ByVal barcode As String) As CArticleData
        Dim newObj As New CArticleData(barcode, ESearchKind.byBARCODE)

        If newObj.id = 0 Then
            Return Nothing
        Else
            Return newObj
        End If
    End Function

    ''' <summary>
    ''' Reads the article's mwst_satz id and turns it into a rate through
    ''' CVatBusinessLogic.LookupVAT.
    ''' </summary>
    Public Overrides Function GetVATValue(ByVal artId As String) As Decimal
        Dim vat_id As Int32 = Me.GetColumnByArticleNo(artId, "mwst_satz")
        Return CVatBusinessLogic.LookupVAT(vat_id)
    End Function

    ''' <summary>
    ''' The column type is taken from the artikel table schema and its name is passed to Value for
    ''' conversion. The column name is pasted into the SQL text, so it must be an existing column of
    ''' artikel. The Finally block sets the return value on every path, so a missing row or any
    ''' exception yields Nothing. For example, ("4711", "mwst_satz") returns that article's VAT id.
    ''' </summary>
    Public Overrides Function GetColumnByArticleNo(ByVal artId As String, ByVal columnName As String) As Object
        Dim col As Object = Nothing
        Try
            Dim type As DbType = Me.GetTableColType("artikel", columnName)
            Me.PrepareSelect("SELECT " + columnName + ", interne_artikel_nr FROM artikel WHERE (interne_artikel_nr= @param)")
            Me.AddParam("interne_artikel_nr", artId, DbType.AnsiString, DataRowVersion.Original, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            If Me.ExecuteSelect() Then
                Me.Read()
                col = Me.Value(columnName, type.ToString)
            End If
            Me.FinishSelect()
        Catch ex As Exception
            Me.AbortSelect()
        Finally
            GetColumnByArticleNo = col
        End Try

    End Function

    ''' <summary>
    ''' Same cycle as GetColumnByArticleNo, but keyed on the numeric id column.
    ''' </summary>
    Public Overrides Function GetColumnById(ByVal id As Integer, ByVal columnName As String) As Object
        Dim col As Object = Nothing
        Try
            Dim type As DbType = Me.GetTableColType("artikel", columnName)
            Me.PrepareSelect("SELECT " + columnName + ", id FROM artikel WHERE (id= @param)")
            Me.AddParam("id", id, DbType.AnsiString, DataRowVersion.Original, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            If Me.ExecuteSelect() Then
                Me.Read()
                col = Me.Value(columnName, type.ToString)
            End If
            Me.FinishSelect()
        Catch ex As Exception
            Me.AbortSelect()
        Finally
            GetColumnById = col
        End Try

    End Function

    ''' <summary>
    ''' Returns an empty string when retrieveByBarcode reports an error. FindIdByBarcode below
    ''' returns 0 in that case.
    ''' </summary>
    Public Overrides Function FindEANByBarcode(ByVal barcode As String) As String
        Dim ean As String = ""
        Dim art As New CArticleData
        art.retrieveByBarcode(barcode)

        If art.hasError = False Then
            ean = art.ean
        End If
        Return ean
    End Function

    Public Function FindIdByBarcode(ByVal barcode As String) As Integer
        Dim id As Integer = 0
        Dim art As New CArticleData
        art.retrieveByBarcode(barcode)

        If art.hasError = False Then
            id = art.id
        End If
        Return id
    End Function


    ''' <summary>
    ''' Passes the loaded CArticleData on as a CDbSessionObject, or Nothing when no article carries
    ''' the barcode.
    ''' </summary>
    Public Overrides Function FindProductByBarcode(ByVal barcode As String) As CDbSessionObject
        Return GetDataByBarcode(barcode)
    End Function

    ''' <summary>
    ''' True only when a row was read and its article number is not empty. Any exception gives
    ''' False.
    ''' </summary>
    Public Overrides Function Exist(ByVal artNr As String) As Boolean
        Dim Res As Boolean = False
        Try
            Me.PrepareSelect("SELECT interne_artikel_nr FROM artikel WHERE (interne_artikel_nr = @param)")
            Me.AddParam("interne_artikel_nr", artNr, DbType.AnsiString, DataRowVersion.Original, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            If Me.ExecuteSelect Then
                Me.Read()

                If Me.Value("interne_artikel_nr", "String") <> "" Then

                    Res = True
                End If
            End If
            Me.FinishSelect()
        Catch ex As Exception
            Me.AbortSelect()
        End Try
        Exist = Res
    End Function

    ''' <summary>
    ''' True when the price is 0 or negative. A failed select throws into the handler, which aborts,
    ''' so an article that cannot be read counts as not zero-priced.
    ''' </summary>
    Public Overrides Function IsZeroPriced(ByVal artNr As String) As Boolean
        Dim Res As Boolean = False

        Try
            Me.PrepareSelect("SELECT interne_artikel_nr, preis FROM artikel WHERE (interne_artikel_nr = @param)")
            Me.AddParam("interne_artikel_nr", artNr, DbType.AnsiString, DataRowVersion.Original, OleDb.OleDbType.Error, ParameterDirection.Input, True)

            If Me.ExecuteSelect() Then
                Me.Read()

                If Me.Value("preis", "Decimal") <= 0.0 Then
                    Res = True
                End If
            Else
                Throw New Exception
            End If

            Me.FinishSelect()

        Catch ex As Exception
            Me.AbortSelect()

        End Try

        IsZeroPriced = Res
    End Function

    ''' <summary>
    ''' Uses Or rather than OrElse, so both columns are always read. For example, price 2.50 with
    ''' preis_erfragen set gives True, and price 0 gives True on its own. Failures give False.
    ''' </summary>
    Public Overrides Function AskForPrice(ByVal artNr As String) As Boolean
        Dim Res As Boolean = False

        Try
            Me.PrepareSelect("SELECT interne_artikel_nr, preis_erfragen, preis FROM artikel WHERE (interne_artikel_nr = @param)")
            Me.AddParam("interne_artikel_nr", artNr, DbType.AnsiString, DataRowVersion.Original, OleDb.OleDbType.Error, ParameterDirection.Input, True)

            If Me.ExecuteSelect() Then
                Me.Read()

                If Me.Value("preis", "Decimal") <= 0.0 Or Me.Value("preis_erfragen", "Boolean") = True Then
                    Res = True
                End If
            End If

            Me.FinishSelect()

        Catch ex As Exception
            Me.AbortSelect()
        End Try

        AskForPrice = Res
    End Function

    ''' <summary>
    ''' Returns the lagerhaltung flag, or False when the select fails or throws.
    ''' TransferFromToStockLog relies on this value.
    ''' </summary>
    Public Overrides Function IsStockWare(ByVal artNr As String) As Boolean
        Dim res As Boolean = False

        Try
            PrepareSelect("SELECT interne_artikel_nr, lagerhaltung FROM artikel WHERE (interne_artikel_nr = @param)")
            AddParam("interne_artikel_nr", artNr, DbType.AnsiString, DataRowVersion.Original, OleDb.OleDbType.Error, ParameterDirection.Input, True)

            If ExecuteSelect() Then
                Read()
                res = Value("lagerhaltung", "Boolean")
            End If
            FinishSelect()
        Catch ex As Exception
            AbortSelect()
        End Try
        IsStockWare = res
    End Function

    ''' <summary>
    ''' Performs Incoming and Outgoing Goods Movements
    ''' </summary>
    ''' <param name="inlist">List of Articles comming in</param>
    ''' <param name="outlist">List of Articls comming out</param>
    ''' <param name="_date">Date of Transfer</param>
    ''' <param name="_staffId">staff id who will do the transfer</param>
    ''' <param name="_remarkIn">Remark: incoming transfer</param>
    ''' <param name="_remarkOut">Remark: outgoing transfer</param>
    ''' <param name="_actionID">Goods Movement ID</param>
    Public Function InOutWardGoodsMovementList(ByVal inlist As List(Of CArticle.CArticleAmount), ByVal outlist As List(Of CArticle.CArticleAmount), ByVal _date As Date, ByVal _staffId As Integer, ByVal _remarkIn As String, ByVal _remarkOut As String, ByVal _actionID As Integer) As Boolean
        ' The inward list always runs first. Because And does not short-circuit, the outward list
        ' runs even when the inward list failed. Each list commits its own transaction, so a
        ' failed outward list does not undo an inward list that already committed. The result is
        ' True only if both lists succeed.
        Dim ok As Boolean = CArticle.Create.InwardGoodsMovementList(inlist, _date, _staffId, _actionID, _remarkIn)
        ok = ok And CArticle.Create.OutwardGoodsMovementList(outlist, _date, _staffId, _actionID, _remarkOut)
        Return ok
    End Function

    ''' <summary>
    ''' id holds the EAN passed to retrieveByEAN. availableAmount is written to the log as the stock
    ''' before the movement instead of being read from the database.
    ''' </summary>
    Public Class CArticleAmount
        Public id As String
        Public amount As Decimal
        Public availableAmount As Decimal

        Public Sub New(ByVal _id As String, ByVal _amount As Decimal, ByVal _availableAmount As Decimal)
            Me.id = _id
            Me.amount = _amount
            Me.availableAmount = _availableAmount
        End Sub
    End Class

    ''' <summary>
    ''' Performs Incoming Goods Movement
    ''' </summary>
    ''' <param name="artamountlist">List of Articles comming in</param>
    ''' <param name="_date">Date of Transfer</param>
    ''' <param name="_staffId">staff id who will do the transfer</param>
    ''' <param name="_remark">Remark</param>
    ''' <param name="_actionID">Goods Movement ID</param>
    Private Function InwardGoodsMovementList(ByVal artamountlist As List(Of CArticle.CArticleAmount), ByVal _date As Date, ByVal _staffId As Integer, ByVal _actionID As Integer, ByVal _remark As String) As Boolean
        Dim ok As Boolean = True
        ' One CArticleData is reused for all rows and refilled by retrieveByEAN each time.
        Dim art As New CArticleData

        Try
            ' An empty list begins no session and returns True.
            If artamountlist.Count > 0 Then
                ' Both sessions are begun before the first row, so every stock change and every
                ' log entry commits or rolls back together.
                CArticleData._session.Begin()           'BEGIN TRANSACTION   
                CStockArticleProtocol._session.Begin()  'BEGIN TRANSACTION   

                For Each artamount As calrodex.CArticle.CArticleAmount In artamountlist
                    With artamount

                        art.retrieveByEAN(.id)
                        ' Stock changes only for stocked articles, but the log line below is
                        ' written for every row.
                        If art.onStock Then
                            art.InOutGoodsMovement(.amount, 0)
                        End If
                        CStockArticleProtocol.TransferFromToStockLog(.id, .availableAmount, .amount, _date, _staffId, _actionID, _remark)
                    End With
                Next

                CArticleData._session.Finish()           'COMMIT 
                CStockArticleProtocol._session.Finish()  'COMMIT 
            End If
        Catch ex As Exception
            ' An exception in any row rolls back all rows in both sessions and makes the method
            ' return False.
            ok = False
            CArticleData._session.Rollback()           'ROLLBACK 
            CStockArticleProtocol._session.Rollback()  'ROLLBACK 
        End Try
        Return ok
    End Function

    ''' <summary>
    ''' Performs Incoming Goods Movement for one Article
    ''' </summary>
    ''' <param name="_artId">Article which will be transfered</param>
    ''' <param name="_amount">Amount</param>
    ''' <param name="_date">Date of Transfer</param>
    ''' <param name="_staffId">staff id who will do the transfer</param>
    ''' <param name="_actionID">Goods Movement ID</param>
    ''' <param name="_remark">Remark</param>
    Public Overrides Sub InwardGoodsMovement(ByVal _artId As String, ByVal _amount As Integer, ByVal _date As DateTime, ByVal _staffId As Integer, ByVal _actionID As Integer, ByVal _remark As String)
        ' Looks the article up by EAN. An id of 0 means not found, and then neither the stock nor
        ' the log is touched. This method opens no session.
        Dim art As New CArticleData

        With art
            .retrieveByEAN(_artId)
            If .id > 0 Then
                ' Captured before the increment so the log shows the stock as it was before the
                ' booking.
                Dim oldAmount As Integer = .stockAmount
                If .onStock Then
                    .stockAmount += _amount
                    ' Ordered quantity is reduced by the delivered amount and clamped at zero. For
                    ' example, 10 ordered and 3 delivered leaves 7, while 5 ordered and 8
                    ' delivered leaves 0.
                    .amountOrdered = IIf(.amountOrdered >= _amount, .amountOrdered - _amount, 0)
                    .update(False)
                End If
                ' Logged for non-stocked articles as well, where the stock value is unchanged.
                CStockArticleProtocol.TransferFromToStockLog(_artId, oldAmount, _amount, _date, _staffId, _actionID, _remark)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Performs Incoming Goods Movement for one Article
    ''' </summary>
    ''' <param name="art">The article database object</param>
    ''' <param name="_amount">Amount</param>
    ''' <param name="_date">Date of Transfer</param>
    ''' <param name="_staffId">staff id who will do the transfer</param>
    ''' <param name="_actionID">Goods Movement ID</param>
    ''' <param name="_remark">Remark</param>
    Public Overloads Sub InwardGoodsMovement(ByVal art As CArticleData, ByVal _amount As Integer, ByVal _date As DateTime, ByVal _staffId As Integer, ByVal _actionID As Integer, ByVal _remark As String)
        ' Same booking as the EAN overload, but on an already loaded record, so no lookup happens.
        ' The log entry uses the record's own ean.
        With art
            If .id > 0 Then
                Dim oldAmount As Integer = .stockAmount
                If .onStock Then
                    .stockAmount += _amount
                    .amountOrdered = IIf(.amountOrdered >= _amount, .amountOrdered - _amount, 0)
                    .update(False)
                End If
                CStockArticleProtocol.TransferFromToStockLog(art.ean, oldAmount, _amount, _date, _staffId, _actionID, _remark)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Performs Outgoing Goods Movement
    ''' </summary>
    ''' <param name="artamountlist">List of Articles comming out</param>
    ''' <param name="_date">Date of Transfer</param>
    ''' <param name="_staffId">staff id who will do the transfer</param>
    ''' <param name="_remark">Remark</param>
    ''' <param name="_actionID">Goods Movement ID</param>
    Private Function OutwardGoodsMovementList(ByVal artamountlist As List(Of CArticle.CArticleAmount), ByVal _date As Date, ByVal _staffId As Integer, ByVal _actionID As Integer, ByVal _remark As String) As Boolean
        Dim ok As Boolean = True
        ' Mirrors the inward list, except that the amount goes in the second argument of
        ' InOutGoodsMovement and is logged as negative.
        Dim art As New CArticleData

        Try
            If artamountlist.Count > 0 Then
                CArticleData._session.Begin()           'BEGIN TRANSACTION   
                CStockArticleProtocol._session.Begin()  'BEGIN TRANSACTION   

                For Each artamount As calrodex.CArticle.CArticleAmount In artamountlist
                    With artamount

                        ' Same reuse of a single record as in the inward list, with the same rule
                        ' that both sessions commit or roll back together.
                        art.retrieveByEAN(.id)
                        If art.onStock Then
                            art.InOutGoodsMovement(0, .amount)
                        End If
                        CStockArticleProtocol.TransferFromToStockLog(.id, .availableAmount, -.amount, _date, _staffId, _actionID, _remark)
                    End With
                Next

                CArticleData._session.Finish()           'COMMIT 
                CStockArticleProtocol._session.Finish()  'COMMIT 
            End If
        Catch ex As Exception
            ok = False
            CArticleData._session.Rollback()           'ROLLBACK 
            CStockArticleProtocol._session.Rollback()  'ROLLBACK 
        End Try
        Return ok
    End Function

    ''' <summary>
    ''' Performs Outgoing Goods Movement for one Article
    ''' </summary>
    ''' <param name="_artId">Article which will be transfered</param>
    ''' <param name="_amount">Amount</param>
    ''' <param name="_date">Date of Transfer</param>
    ''' <param name="_staffId">staff id who will do the transfer</param>
    ''' <param name="_actionID">Goods Movement ID</param>
    ''' <param name="_remark">Remark</param>
    Public Overrides Sub OutwardGoodsMovement(ByVal _artId As String, ByVal _amount As Integer, ByVal _date As DateTime, ByVal _staffId As Integer, ByVal _actionID As Integer, ByVal _remark As String)
        Dim art As New CArticleData

        With art
            .retrieveByEAN(_artId)
            If .id > 0 Then
                Dim oldAmount As Integer = .stockAmount
                If .onStock Then
                    ' Stock is clamped at zero. For example, stock 3 with 5 taken out leaves 0.
                    .stockAmount = IIf(.stockAmount >= _amount, .stockAmount - _amount, 0)
                    .update(False)
                End If
                ' Logs the stock before the booking and the requested amount as a decrease,
                ' even when the stock was clamped.
                CStockArticleProtocol.TransferFromToStockLog(_artId, oldAmount, -_amount, _date, _staffId, _actionID, _remark)
            End If
        End With
    End Sub

    ''' <summary>
    ''' For articles that are not stock ware, the stock, the amount and the remark are replaced, so
    ''' the log records 0 and 0 with the fixed non-stock remark whatever the caller passed. The
    ''' stock read above is discarded in that case.
    ''' </summary>
    Public Overrides Sub TransferFromToStockLog(ByVal _artId As String, ByVal _menge As Integer, ByVal _datum As Date, ByVal _mitarbeiter As Integer, ByVal _actionID As Integer, Optional ByVal _bemerkung As String = "Thekenverkauf")
        Dim stockAmount As Integer = Me.GetStockAmount(_artId)

        If Not Me.IsStockWare(_artId) Then
            _bemerkung = "Thekenverkauf Nichtlagerware"
            stockAmount = 0
            _menge = 0
        End If
        CStockArticleProtocol.TransferFromToStockLog(_artId, stockAmount, _menge, _datum, _mitarbeiter, _actionID, _bemerkung)
    End Sub

    ''' <summary>
    ''' Delegates to the shared lookup on CArticleData.
    ''' </summary>
    Public Overrides Function GetStockAmount(ByVal _artId As String) As Integer
        Return CArticleData.GetStockAmount(_artId)
    End Function

    ''' <summary>
    ''' Lists the column names of the artikel table through the base class.
    ''' </summary>
    Public Function GetTableColumns() As List(Of String)
        Return MyBase.GetTableCols("artikel")
    End Function

End Class
