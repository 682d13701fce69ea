' Defines the contract each article data source implements (CDbObject), and a shared manager that
' spreads calls over a list of registered sources. The manager keeps its sources in the order they
' were added through Add. Each stock operation goes to the first source whose Exist accepts the
' article number. Each lookup stops at the first source that gives a non-empty or non-Nothing
' result. Read-only properties report the fields of the record held in Obj, or defaults when none
' is held.
Imports System.Data.OleDb

Public MustInherit Class CDbObject
    Inherits CDbObjectGeneric
    Public MustOverride Function FindEANByBarcode(Name As String) As String
    Public MustOverride Function FindProductByBarcode(Barcode As String) As CDbSessionObject
    Public MustOverride Function Exist(artNr As String) As Boolean
    Public MustOverride Function IsZeroPriced(artNr As String) As Boolean
    Public MustOverride Function AskForPrice(artNr As String) As Boolean
    Public MustOverride Function IsStockWare(artNr As String) As Boolean
    Public MustOverride Sub InwardGoodsMovement(_artId As String, _amount As Integer, _date As Date, _staffId As Integer, _actionID As Integer, _remark As String)
    Public MustOverride Sub OutwardGoodsMovement(_artId As String, _amount As Integer, _date As Date, _staffId As Integer, _actionID As Integer, _remark As String)
    Public MustOverride Sub TransferFromToStockLog(_artId As String, _menge As Integer, _datum As Date, _mitarbeiter As Integer, _actionID As Integer, Optional _bemerkung As String = "Thekenverkauf")
    Public MustOverride Function GetStockAmount(_artId As String) As Integer
    Public MustOverride Function GetColumnById(id As Integer, columnName As String) As Object
    Public MustOverride Function GetColumnByArticleNo(artId As String, columnName As String) As Object
    ''' <summary>
    ''' group is optional and defaults to 0, the value Nothing takes for an Integer.
    ''' </summary>
    Public MustOverride Sub AddNewAuto(artNr As String, ean As String, name As String, amount As Integer, Optional group As Integer = Nothing)
    Public MustOverride Function GetVATValue(artNr As String) As Decimal
    Public MustOverride Function GetGroupname(artId As String) As String
    Public MustOverride Function GetGroupnameById(id As Integer) As String
End Class

''' <summary>
''' Plain record of one article's fields, read by the manager's properties.
''' </summary>
Public Class CDbGenericObjectData
    Public artNo As String
    Public barcode As String
    Public name As String
    Public amount As Integer
    Public stockware As Boolean
    Public price As Decimal
    Public askForPrice As Boolean
    Public vatValue As Decimal
End Class

Public Class CDbObjectManager
    ''' <summary>
    ''' Registered sources, searched in insertion order; the first one that answers wins, so the
    ''' order of Add calls sets priority.
    ''' </summary>
    Private Sources As List(Of CDbObject)
    ''' <summary>
    ''' Record behind the read-only properties. Nothing means no article is held, and the
    ''' constructor starts it that way.
    ''' </summary>
    Private Obj As CDbGenericObjectData
    ''' <summary>
    ''' Shared instance returned by Create, built on the first call.
    ''' </summary>
    Public Shared this As CDbObjectManager

    Public Shared Function Create() As CDbObjectManager
        If this Is Nothing Then
            this = New CDbObjectManager()
        End If
        Return this
    End Function

    ''' <summary>
    ''' New is public too, so separate managers can exist, each with its own empty source list.
    ''' </summary>
    Public Sub New()
        Sources = New List(Of CDbObject)
        Obj = Nothing
    End Sub

    ''' <summary>
    ''' There is no duplicate check, so a source added twice can be asked twice.
    ''' </summary>
    Public Sub Add(member As CDbObject)
        Sources.Add(member)
    End Sub

    ''' <summary>
    ''' The string properties fall back to an empty string when no record is held.
    ''' </summary>
    Public ReadOnly Property ArtNo As String
        Get
            If Obj IsNot Nothing Then
                Return Obj.artNo
            Else
                Return ""
            End If
        End Get
    End Property

    Public ReadOnly Property Barcode As String
        Get
            If Obj IsNot Nothing Then
                Return Obj.barcode
            Else
                Return ""
            End If
        End Get
    End Property

    Public ReadOnly Property Name As String
        Get
            If Obj IsNot Nothing Then
                Return Obj.name
            Else
                Return ""
            End If
        End Get
    End Property

    ''' <summary>
    ''' When Obj is Nothing this getter reaches End Get without a Return, so Visual Basic returns
    ''' the type's default: False here, and 0 for Price and VATValue.
    ''' </summary>
    Public ReadOnly Property IsZeroPriced As Boolean
        Get
            If Obj IsNot Nothing Then
                ' IIf returns Object, which is converted back to Boolean. Only a price of exactly
                ' 0 counts here, whereas CService.IsZeroPriced also counts negative prices.
                Return IIf(Obj.price = 0, True, False)
            End If
        End Get
    End Property

    Public ReadOnly Property Price As Decimal
        Get
            If Obj IsNot Nothing Then
                Return Obj.price
            End If
        End Get
    End Property

    Public ReadOnly Property AskForPrice As Boolean
        Get
            If Obj IsNot Nothing Then
                Return Obj.askForPrice
            End If
        End Get
    End Property

    Public ReadOnly Property IsStockware As Boolean
        Get
            If Obj IsNot Nothing Then
                Return Obj.stockware
            End If
        End Get
    End Property

    ''' <summary>
    ''' True whenever a record is held; no source is asked.
    ''' </summary>
    Public ReadOnly Property Exist As Boolean
        Get
            Return IIf(Obj IsNot Nothing, True, False)
        End Get
    End Property

    Public ReadOnly Property StockAmount As Integer
        Get
            If Obj IsNot Nothing Then
                ' Non-stock articles report -1 instead of their amount, e.g. stockware False with
                ' amount 5 gives -1. With no record held, the default 0 is returned, not -1.
                Return IIf(Obj.stockware, Obj.amount, -1)
            End If
        End Get
    End Property

    Public ReadOnly Property VATValue As Decimal
        Get
            If Obj IsNot Nothing Then
                Return Obj.vatValue
            End If
        End Get
    End Property

    ''' <summary>
    ''' Only the first source whose Exist accepts _artId gets the call, always tagged with the
    ''' selling action. If no source accepts it, nothing happens.
    ''' </summary>
    Public Sub TransferFromToStockLog(_artId As String, _menge As Integer, _datum As Date, _mitarbeiter As Integer, Optional _bemerkung As String = "Thekenverkauf")
        Dim i As Integer
        Dim BemerkungPrefix As String = ""
        For i = 0 To Sources.Count - 1
            If Sources.Item(i).Exist(_artId) Then
                Sources.Item(i).TransferFromToStockLog(_artId, _menge, _datum, _mitarbeiter, CStockArticleProtocol.ACTIONS.selling, _bemerkung)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Uses the same first-match dispatch as TransferFromToStockLog, but the caller supplies the
    ''' action id.
    ''' </summary>
    Public Sub InwardGoodsMovement(_artId As String, _amount As Integer, _date As Date, _staffId As Integer, _actionID As Integer, _remark As String)
        Dim i As Integer
        Dim BemerkungPrefix As String = ""
        For i = 0 To Sources.Count - 1
            If Sources.Item(i).Exist(_artId) Then
                Sources.Item(i).InwardGoodsMovement(_artId, _amount, _date, _staffId, _actionID, _remark)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Mirrors InwardGoodsMovement for outgoing goods.
    ''' </summary>
    Public Sub OutwardGoodsMovement(_artId As String, _amount As Integer, _date As Date, _staffId As Integer, _actionID As Integer, _remark As String)
        Dim i As Integer
        Dim BemerkungPrefix As String = ""
        For i = 0 To Sources.Count - 1
            If Sources.Item(i).Exist(_artId) Then
                Sources.Item(i).OutwardGoodsMovement(_artId, _amount, _date, _staffId, _actionID, _remark)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Asks each source in turn and stops at the first non-empty name. If all return empty, the
    ''' result is an empty string. An exception from a source, such as CService's CInt on
    ''' non-numeric text, is not caught and ends the search.
    ''' </summary>
    Public Function GetGroupname(artId As String) As String
        Dim i As Integer
        Dim retval As String = ""
        For i = 0 To Sources.Count - 1
            retval = Sources.Item(i).GetGroupname(artId)
            If retval <> "" Then Exit For
        Next
        Return retval
    End Function

    ''' <summary>
    ''' Uses the same first-non-empty search, passing the integer to each source's GetGroupnameById.
    ''' </summary>
    Public Function GetGroupnameById(artId As Integer) As String
        Dim i As Integer
        Dim retval As String = ""
        For i = 0 To Sources.Count - 1
            retval = Sources.Item(i).GetGroupnameById(artId)
            If retval <> "" Then Exit For
        Next
        Return retval
    End Function

    ''' <summary>
    ''' Stops at the first source returning a value that is not Nothing. Any such value, even an
    ''' empty string, counts as found, so later sources are not asked.
    ''' </summary>
    Public Function GetColumnByArticleNo(artId As String, colName As String) As Object
        Dim i As Integer
        Dim retval As Object = Nothing
        For i = 0 To Sources.Count - 1
            retval = Sources.Item(i).GetColumnByArticleNo(artId, colName)
            If retval IsNot Nothing Then Exit For
        Next
        Return retval
    End Function

    ''' <summary>
    ''' Uses the same first-non-Nothing search, keyed by numeric id instead of article number.
    ''' </summary>
    Public Function GetColumnById(id As Integer, colName As String) As Object
        Dim i As Integer
        Dim retval As Object = Nothing
        For i = 0 To Sources.Count - 1
            retval = Sources.Item(i).GetColumnById(id, colName)
            If retval IsNot Nothing Then Exit For
        Next
        Return retval
    End Function
End Class
