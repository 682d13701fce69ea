''' <summary>
''' Fulfils the CDbObject contract without touching a database: every override returns a fixed
''' answer or does nothing. Create hands out one shared instance, building it through CreateInstance
''' on first use, while CreateInstance itself returns a new object on each call. Lookups by article
''' number, id or barcode yield empty strings or Nothing, stock is 0, and IsZeroPriced and
''' IsStockWare are False. Goods movements, stock-log transfers and AddNewAuto have no effect.
''' AskForPrice and Exist have empty bodies and so return the Boolean default False.
''' GetGroupnameById returns "Gutschein" for any id, and GetVATValue returns 2 for any article
''' number.
''' </summary>
Public Class CCoupon
    Inherits CDbObject

    Private Shared this As CCoupon

    Public Sub New()

    End Sub

    Shared Function Create() As CCoupon
        If (CCoupon.this Is Nothing) Then
            CCoupon.this = CreateInstance()
        End If

        Return CCoupon.this
    End Function

    Shared Function CreateInstance() As CCoupon
        Dim obj As CCoupon = Nothing

        obj = New CCoupon

        Return obj
    End Function

    Public Overrides Sub AddNewAuto(ByVal artNr As String, ByVal ean As String, ByVal name As String, ByVal amount As Integer, Optional ByVal group As Integer = 0)
    End Sub

    Public Overrides Function AskForPrice(ByVal artNr As String) As Boolean
    End Function

    Public Overrides Function Exist(ByVal artNr As String) As Boolean
    End Function

    Public Overrides Function FindEANByBarcode(ByVal Name As String) As String
        Return ""
    End Function

    Public Overrides Function GetColumnByArticleNo(ByVal artId As String, ByVal columnName As String) As Object
        Return ""
    End Function

    Public Overrides Function GetColumnById(ByVal id As Integer, ByVal columnName As String) As Object
        Return ""
    End Function

    Public Overrides Function GetGroupname(ByVal artId As String) As String
        Return ""
    End Function

    Public Overrides Function GetGroupnameById(ByVal id As Integer) As String
        Return "Gutschein"
    End Function

    Public Overrides Function GetStockAmount(ByVal _artId As String) As Integer
        Return 0
    End Function

    Public Overrides Function GetVATValue(ByVal artNr As String) As Decimal
        Return 2
    End Function

    Public Overrides Function IsStockWare(ByVal artNr As String) As Boolean
        Return False
    End Function

    Public Overrides Function IsZeroPriced(ByVal artNr As String) As Boolean
        Return False
    End Function

    Public Overrides Sub InwardGoodsMovement(ByVal _artId As String, ByVal _amount As Integer, ByVal _date As Date, ByVal _staffId As Integer, ByVal _actionID As Integer, ByVal _remark As String)
    End Sub

    Public Overrides Sub OutwardGoodsMovement(ByVal _artId As String, ByVal _amount As Integer, ByVal _date As Date, ByVal _staffId As Integer, ByVal _actionID As Integer, ByVal _remark As String)
    End Sub

    Public Overrides Sub TransferFromToStockLog(ByVal _artId As String, ByVal _menge As Integer, ByVal _datum As Date, ByVal _mitarbeiter As Integer, ByVal _actionID As Integer, Optional ByVal _bemerkung As String = "Thekenverkauf")
    End Sub

    Public Overrides Function FindProductByBarcode(ByVal Barcode As String) As CDbSessionObject
        Return Nothing
    End Function
End Class
