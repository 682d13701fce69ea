''' <summary>
''' Abstract base for database-backed product records; each subclass supplies its own stock,
''' price-request, ean and ProductKind members.
''' </summary>
Public MustInherit Class CProductData
    Inherits CDbSessionObject

    Public MustOverride Property onStock() As Boolean
    Public MustOverride Property stockAmount() As Integer
    Public MustOverride Property askForPrice() As Boolean
    Public MustOverride Property ean() As String
    Public MustOverride ReadOnly Property ProductKind() As EProductKind
End Class
