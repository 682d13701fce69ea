' Implements the CDbObject data source for services. Create hands out a lazily built shared
' instance bound to the database manager's "service" connection. Each lookup loads a CServiceData
' record by id, EAN or barcode and reads one field from it. Stock operations do nothing or return
' fixed values: IsStockWare is False and GetStockAmount is -1. This lets services meet the
' CDbObject contract without touching stock. New rows are written through CServiceData.insert.
Imports System.Data.OleDb

Partial Public Class CService
    Inherits CDbObject

    ''' <summary>
    ''' Cached instance returned by Create. It stays Nothing when no connection was available, so
    ''' Create tries again on every call until one is.
    ''' </summary>
    Private Shared this As CService

    Public Shared Function Create() As CService
        If this Is Nothing Then
            this = CreateInstance()
        End If
        Return this
    End Function

    ''' <summary>
    ''' Builds a fresh instance on each call, bypassing the cache, and returns Nothing when the
    ''' database manager yields no connection for "service".
    ''' </summary>
    Public Shared Function CreateInstance() As CService
        Dim inst As CService = Nothing
        Dim connection As OleDbConnection
        connection = CDatabaseManager.Create().GetConnection("service", "")

        If connection IsNot Nothing Then
            inst = New CService(connection)
        End If
        Return inst
    End Function

    Public Sub New(_connection As OleDbConnection, Optional _transaction As OleDbTransaction = Nothing)
        connection = _connection
        transaction = _transaction
    End Sub

    ''' <summary>
    ''' Inserts a record with only name and group set, then returns rec.id as read after insert().
    ''' </summary>
    Public Function AddNewEmpty(name As String, service_group As Integer) As Integer
        Dim rec As New CServiceData

        rec.name = name
        rec.groupid = service_group

        rec.insert()
        Return rec.id
    End Function

    ''' <summary>
    ''' artNr is stored in the ean field and amount is not used. Unlike AddNewEmpty, the new id is
    ''' not returned. An omitted service_group arrives as 0, because Nothing for an Integer is 0.
    ''' </summary>
    Public Overrides Sub AddNewAuto(artNr As String, bnc As String, name As String, amount As Integer, Optional service_group As Integer = Nothing)
        Dim rec As New CServiceData

        rec.ean = artNr
        rec.bnc = bnc
        rec.name = name
        rec.groupid = service_group

        rec.insert()
    End Sub

    Public Overrides Function GetGroupnameById(groupId As Integer) As String
        Dim serviceGroup As New CServiceGroupData(groupId)
        Return serviceGroup.name
    End Function

    ''' <summary>
    ''' serviceId must be numeric text, since CInt throws on values such as "12a".
    ''' </summary>
    Public Overrides Function GetGroupname(serviceId As String) As String
        Dim service As New CServiceData(CInt(serviceId))
        Return service.groupname
    End Function

    ''' <summary>
    ''' The record's vat field is passed to CVatBusinessLogic.LookupVAT, which turns it into the
    ''' Decimal that is returned.
    ''' </summary>
    Public Overrides Function GetVATValue(artId As String) As Decimal
        Dim service As New CServiceData(CInt(artId))
        Return CVatBusinessLogic.LookupVAT(service.vat)
    End Function

    Public Overrides Function GetColumnById(id As Integer, columnName As String) As Object
        Dim service As New CServiceData(id)
        Return service.GetValue(columnName)
    End Function

    Public Overrides Function GetColumnByArticleNo(artId As String, columnName As String) As Object
        Dim service As New CServiceData(artId, ESearchKind.byEAN)
        Return service.GetValue(columnName)
    End Function

    Public Overrides Function FindEANByBarcode(barcode As String) As String
        Dim service As New CServiceData(barcode, ESearchKind.byBARCODE)
        Return service.ean
    End Function

    ''' <summary>
    ''' An id of 0 means no record matched the barcode, so Nothing is returned instead of an empty
    ''' record.
    ''' </summary>
    Public Overrides Function FindProductByBarcode(barcode As String) As CDbSessionObject
        Dim service As New CServiceData(barcode, ESearchKind.byBARCODE)
        If service.id = 0 Then Return Nothing
        Return service
    End Function

    ''' <summary>
    ''' Existence is judged by a positive id after the EAN lookup.
    ''' </summary>
    Public Overrides Function Exist(ean As String) As Boolean
        Dim service As New CServiceData(ean, ESearchKind.byEAN)
        Return service.id > 0
    End Function

    ''' <summary>
    ''' An unknown EAN gives False. A known service counts as zero-priced when its price is 0 or
    ''' negative, e.g. -1.
    ''' </summary>
    Public Overrides Function IsZeroPriced(ean As String) As Boolean
        Dim result As Boolean = False
        Dim service As New CServiceData(ean, ESearchKind.byEAN)
        If service.id > 0 Then result = (service.price <= 0)
        Return result
    End Function

    Public Overrides Function AskForPrice(ean As String) As Boolean
        Dim result As Boolean = False
        Dim service As New CServiceData(ean, ESearchKind.byEAN)
        ' True for a known service whose price is exactly 0 or whose askForPrice flag is set. For
        ' example, price 0 with the flag False still gives True.
        If service.id > 0 Then result = (service.price = 0 Or service.askForPrice = True)
        Return result
    End Function

    ''' <summary>
    ''' Always False for services, matching the empty stock-movement methods and the -1 returned by
    ''' GetStockAmount.
    ''' </summary>
    Public Overrides Function IsStockWare(artNr As String) As Boolean
        Return False
    End Function

    Public Overrides Sub TransferFromToStockLog(_artId As String, _menge As Integer, _datum As Date, _mitarbeiter As Integer, _actionID As Integer, Optional _bemerkung As String = "Thekenverkauf")
        'do nothing here - Dienstleistung has no stock
    End Sub

    Public Overrides Sub OutwardGoodsMovement(_artId As String, _amount As Integer, _date As Date, _staffId As Integer, _actionID As Integer, _remark As String)
        'do nothing here - Dienstleistung has no stock
    End Sub

    Public Overrides Sub InwardGoodsMovement(_artId As String, _amount As Integer, _date As Date, _staffId As Integer, _actionID As Integer, _remark As String)
        'do nothing here - Dienstleistung has no stock
    End Sub

    ''' <summary>
    ''' -1 marks "no stock count", the same value CDbObjectManager.StockAmount reports for non-stock
    ''' articles.
    ''' </summary>
    Public Overrides Function GetStockAmount(_artId As String) As Integer
        Return -1
    End Function

    ''' <summary>
    ''' Adds an entry named name to the lookup table dienstleistung_typ_lu, using its bezeichnung
    ''' column, and returns whatever AddNewLookup returns.
    ''' </summary>
    Friend Function AddNewServiceGroup(name As String) As Integer
        Return AddNewLookup("dienstleistung_typ_lu", name, "bezeichnung")
    End Function
End Class
