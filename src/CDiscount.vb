Imports System.Data.OleDb

#Region "Cls Diskont"
Public Class CDiscount
    Inherits CDbObject
    ''' <summary>
    ''' Holds the instance that Create hands out; it stays Nothing until the first Create call, and
    ''' every later Create call returns this same object.
    ''' </summary>
    Private Shared [this] As CDiscount

    ''' <summary>
    ''' The constructor does no setup of its own, so CreateInstance can build an instance with a
    ''' plain New.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Returns one shared instance. CreateInstance always returns a new one.
    ''' </summary>
    Public Shared Function Create() As CDiscount
        ' The instance is built on demand: only the first call, which finds the field still
        ' Nothing, goes through CreateInstance, and later calls skip it.
        If [this] Is Nothing Then
            [this] = CreateInstance()
        End If
        Return [this]
    End Function

    ''' <summary>
    ''' The object built here is never stored in the shared field, so it is a different object from
    ''' the one Create returns.
    ''' </summary>
    Public Shared Function CreateInstance() As CDiscount
        Dim res As CDiscount = Nothing
        res = New CDiscount()
        Return res
    End Function


    ''' <summary>
    ''' Every argument is ignored, so nothing is recorded when a discount is added.
    ''' </summary>
    Public Overrides Sub AddNewAuto(ByVal artNr As String, ByVal ean As String, ByVal name As String, ByVal amount As Integer, Optional ByVal group As Integer = 0)
    End Sub

    Public Overrides Function AskForPrice(ByVal artNr As String) As Boolean

    End Function

    Public Overrides Function Exist(ByVal artNr As String) As Boolean

    End Function

    ''' <summary>
    ''' Every lookup returns an empty value whatever key is passed.
    ''' </summary>
    Public Overrides Function FindEANByBarcode(ByVal Name As String) As String
        Return ""
    End Function

    ''' <summary>
    ''' Column lookups by article number or by id give an empty string boxed as Object rather than
    ''' Nothing, so a caller that tests for Nothing still gets a value back.
    ''' </summary>
    Public Overrides Function GetColumnByArticleNo(ByVal artId As String, ByVal columnName As String) As Object
        Return ""
    End Function

    Public Overrides Function GetColumnById(ByVal id As Integer, ByVal columnName As String) As Object
        Return ""
    End Function
    ''' <summary>
    ''' Unlike GetGroupnameById, which gives a fixed name, the lookup by article id yields an empty
    ''' string.
    ''' </summary>
    Public Overrides Function GetGroupname(artId As String) As String
        Return ""
    End Function
    Public Overrides Function GetGroupnameById(ByVal id As Integer) As String
        ' The same group name is returned for any id.
        Return "Rabatt"
    End Function

    ''' <summary>
    ''' The stock amount is zero for any article.
    ''' </summary>
    Public Overrides Function GetStockAmount(_artId As String) As Integer
        Return 0
    End Function

    Public Overrides Function GetVATValue(ByVal artNr As String) As Decimal
        Return 2
    End Function

    Public Overrides Function IsStockWare(ByVal artNr As String) As Boolean
        Return False
    End Function

    Public Overrides Function IsZeroPriced(ByVal artNr As String) As Boolean

    End Function

    ''' <summary>
    ''' Goods movements do nothing, so a discount never changes stock.
    ''' </summary>
    Public Overrides Sub InwardGoodsMovement(ByVal _artId As String, ByVal _amount As Integer, ByVal _date As Date, ByVal _staffId As Integer, ByVal _actionID As Integer, ByVal _remark As String)

    End Sub


    ''' <summary>
    ''' Like InwardGoodsMovement, this method and TransferFromToStockLog ignore every argument,
    ''' including the default remark.
    ''' </summary>
    Public Overrides Sub OutwardGoodsMovement(ByVal _artId As String, _amount As Integer, _date As Date, _staffId As Integer, _actionID As Integer, _remark As String)

    End Sub

    Public Overrides Sub TransferFromToStockLog(ByVal _artId As String, ByVal _menge As Integer, ByVal _datum As Date, ByVal _mitarbeiter As Integer, _actionID As Integer, Optional ByVal _bemerkung As String = "Thekenverkauf")

    End Sub

    ''' <summary>
    ''' Barcode lookup yields Nothing rather than a product object, so callers must handle the case
    ''' where no product is found.
    ''' </summary>
    Public Overrides Function FindProductByBarcode(ByVal Barcode As String) As CDbSessionObject
        Return Nothing
    End Function
End Class
#End Region
