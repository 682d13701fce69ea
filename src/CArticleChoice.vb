' Keeps the article and service grids on the checkout form in step with barcode scans and amount
' changes. CChoice holds the grid and the parent form. CArticleChoice edits the "lagermenge"
' column against the database stock, while CServiceChoice only switches the grid's per-row flag.
' Each subclass constructor stores itself in CChoice.this. CChoiceManager forwards every call to
' its registered choices in the order they were added and stops at the first one that reports
' success.
Imports System.Data.OleDb

Public MustInherit Class CChoice
    Protected _viewList As CMultiColumnDataGrid
    Protected _me As MdiKasse
    Protected _conn As OleDb.OleDbConnection
    Protected _trans As OleDb.OleDbTransaction
    ''' <summary>
    ''' Overwritten by every subclass constructor, so it always refers to the most recently created
    ''' choice.
    ''' </summary>
    Public Shared [this] As CChoice

    Public Property Connection() As OleDb.OleDbConnection
        Get
            Return Me._conn
        End Get
        Set(ByVal value As OleDb.OleDbConnection)
            Me._conn = value
        End Set
    End Property

    Public MustOverride Function SetAmount(ByVal artikelnummer As String, ByVal menge As Integer) As Boolean
    Public MustOverride Function Inc(ByVal artikelnummer As String) As Boolean
    Public MustOverride Function Dec(ByVal artikelnummer As String) As Boolean
    Public MustOverride Function Find(ByVal artikelnummer As String) As Int32
    Public MustOverride Function FindArticleByBarcode(ByVal barcode As String) As String
    Public MustOverride Function FindProductByBarcode(ByVal barcode As String) As CDbSessionObject

    Public Sub New(ByVal parent As MdiKasse, ByVal list As CMultiColumnDataGrid)
        Me._me = parent
        Me._viewList = list
    End Sub

    ''' <summary>
    ''' Builds an OleDb parameter whose DbType and SourceVersion are set explicitly rather than
    ''' inferred from the value.
    ''' </summary>
    Protected Sub AddParam(ByVal cmd As OleDb.OleDbCommand, ByVal name As String, ByVal content As Object, ByVal mytype As DbType, Optional ByVal version As DataRowVersion = DataRowVersion.Current)
        Dim p1 As New OleDbParameter(name, content)
        p1.DbType = mytype
        p1.SourceVersion = version
        cmd.Parameters.Add(p1)
    End Sub
End Class

Public Class CArticleChoice
    Inherits CChoice

    Public Sub New(ByVal parent As MdiKasse, ByVal list As CMultiColumnDataGrid)
        MyBase.New(parent, list)
        CChoice.this = Me
    End Sub

    Public Overrides Function FindArticleByBarcode(ByVal barcode As String) As String
        Return CArticle.Create.FindEANByBarcode(barcode)
    End Function

    Public Overrides Function FindProductByBarcode(ByVal barcode As String) As CDbSessionObject
        Return CArticle.Create.FindProductByBarcode(barcode)
    End Function

    ''' <summary>
    ''' Linear scan of the grid on interne_artikel_nr. Returns the first matching row index, or -1
    ''' when the number is not shown.
    ''' </summary>
    Public Overrides Function Find(ByVal artikelnummer As String) As Integer
        Dim rowCount As Integer = _viewList.RowCount
        Dim i As Integer = 0
        Dim artnr As String

        Find = -1
        For i = 0 To rowCount - 1
            artnr = _viewList.GetRowColumnValue(i, "interne_artikel_nr")
            If artnr = artikelnummer Then
                Find = i
                Exit For
            End If
        Next
    End Function

    ''' <summary>
    ''' Raises the grid amount by one only while the database stock is still above it. For example,
    ''' stock 5 with a grid value of 4 becomes 5 and returns True, while a grid value of 5 stays
    ''' unchanged and returns False.
    ''' </summary>
    Public Overrides Function Inc(ByVal artikelnummer As String) As Boolean
        Dim pos As Integer = Find(artikelnummer)
        Dim menge As Integer = 0

        Inc = False
        If pos >= 0 Then
            Dim row As Data.DataRow = _viewList.GetRow(pos)
            Dim art As New CArticleData
            art.retrieveByEAN(artikelnummer)
            menge = CInt(row("lagermenge"))
            If art.stockAmount > menge Then
                row("lagermenge") = (menge + 1).ToString
                _viewList(pos) = True
                Inc = True
            End If
        End If
    End Function

    ''' <summary>
    ''' Lowers the amount while it is above zero. The row flag is set only when the old value
    ''' equalled the stock, as when going from 5 to 4 with stock 5. Any decrement returns True.
    ''' </summary>
    Public Overrides Function Dec(ByVal artikelnummer As String) As Boolean
        Dim pos As Integer = Find(artikelnummer)
        Dim menge As Integer = 0

        Dec = False
        If pos >= 0 Then
            Dim row As Data.DataRow = _viewList.GetRow(pos)
            Dim art As New CArticleData
            art.retrieveByEAN(artikelnummer)
            menge = CInt(row("lagermenge"))
            If menge > 0 Then
                row("lagermenge") = (menge - 1).ToString
                If art.stockAmount = menge Then
                    _viewList(pos) = True
                End If
                Dec = True
            End If
        End If
    End Function

    ''' <summary>
    ''' A negative amount leaves the column unchanged and clears the flag. Otherwise the value is
    ''' written, and the flag is cleared when it equals the stock and set when it differs, for
    ''' example stock 5 set to 3. No upper limit is checked, and any found row returns True.
    ''' </summary>
    Public Overrides Function SetAmount(ByVal artikelnummer As String, ByVal menge As Integer) As Boolean
        Dim pos As Integer = Find(artikelnummer)

        SetAmount = False
        If pos >= 0 Then
            Dim row As Data.DataRow = _viewList.GetRow(pos)
            Dim art As New CArticleData
            art.retrieveByEAN(artikelnummer)
            If menge > -1 Then
                row("lagermenge") = menge.ToString
                If art.stockAmount = menge Then
                    _viewList(pos) = False
                Else
                    _viewList(pos) = True
                End If
            Else
                _viewList(pos) = False
            End If
            SetAmount = True
        End If
    End Function

End Class

''' <summary>
''' Services have no stock here, so only the row flag is switched and the amount column is never
''' edited.
''' </summary>
Public Class CServiceChoice
    Inherits CChoice

    Public Sub New(ByVal parent As MdiKasse, ByVal list As CMultiColumnDataGrid)
        MyBase.New(parent, list)
        CChoice.this = Me
    End Sub


    Public Overrides Function FindArticleByBarcode(ByVal barcode As String) As String
        Return CService.Create.FindEANByBarcode(barcode)
    End Function

    Public Overrides Function FindProductByBarcode(ByVal barcode As String) As CDbSessionObject
        Return CService.Create.FindProductByBarcode(barcode)
    End Function

    Public Overrides Function Find(ByVal artikelnummer As String) As Integer
        Dim rowCount As Integer = _viewList.RowCount
        Dim i As Integer = 0
        Dim artnr As String

        Find = -1
        For i = 0 To rowCount - 1
            artnr = _viewList.GetRowColumnValue(i, "interne_artikel_nr")
            If artnr = artikelnummer Then
                Find = i
                Exit For
            End If
        Next
    End Function

    ''' <summary>
    ''' Neither Inc nor Dec assigns its result, so both return False and CChoiceManager goes on to
    ''' the next source.
    ''' </summary>
    Public Overrides Function Inc(ByVal artikelnummer As String) As Boolean
        Dim pos As Integer = Find(artikelnummer)
        If pos >= 0 Then
            _viewList(pos) = True
        End If
    End Function

    Public Overrides Function Dec(ByVal artikelnummer As String) As Boolean
        Dim pos As Integer = Find(artikelnummer)
        If pos >= 0 Then
            _viewList(pos) = False
        End If
    End Function

    ''' <summary>
    ''' An amount above zero sets the flag, while zero or a negative amount clears it. Any found row
    ''' returns True.
    ''' </summary>
    Public Overrides Function SetAmount(ByVal artikelnummer As String, ByVal menge As Integer) As Boolean
        Dim pos As Integer = Find(artikelnummer)

        SetAmount = False
        If pos >= 0 Then

            If menge > 0 Then
                _viewList(pos) = True
            Else
                _viewList(pos) = False
            End If

            SetAmount = True
        End If
    End Function

End Class


Public Class CChoiceManager

    ''' <summary>
    ''' Dispatch order is the order in which choices were added.
    ''' </summary>
    Private Sources As New List(Of CChoice)
    Public Shared [this] As CChoiceManager

    ''' <summary>
    ''' The constructor also stores itself in this, so any later New replaces the instance that
    ''' create returns.
    ''' </summary>
    Public Shared Function create() As CChoiceManager
        If CChoiceManager.this Is Nothing Then CChoiceManager.this = New CChoiceManager
        create = CChoiceManager.this
    End Function

    Public Sub New()
        CChoiceManager.this = Me
    End Sub

    Public Sub Add(ByVal member As CChoice)
        Me.Sources.Add(member)
    End Sub

    ''' <summary>
    ''' Returns True from the first source that accepts the call. With no sources, or when none
    ''' accepts, the unassigned result stays False. Dec and SetAmount follow the same rule.
    ''' </summary>
    Public Function Inc(ByVal artNo As String) As Boolean
        Dim i As Integer

        For i = 0 To Me.Sources.Count - 1
            If Me.Sources(i).Inc(artNo) Then
                Inc = True
                Exit For
            End If
        Next
    End Function

    Public Function Dec(ByVal artNo As String) As Boolean
        Dim i As Integer

        For i = 0 To Me.Sources.Count - 1
            If Me.Sources(i).Dec(artNo) Then
                Dec = True
                Exit For
            End If
        Next
    End Function

    Public Function SetAmount(ByVal artNo As String, ByVal amount As Integer) As Boolean
        Dim i As Integer

        For i = 0 To Me.Sources.Count - 1
            If Me.Sources(i).SetAmount(artNo, amount) Then
                SetAmount = True
                Exit For
            End If
        Next
    End Function

    ''' <summary>
    ''' Returns the first non-empty result, or an empty string when no source knows the barcode.
    ''' </summary>
    Public Function FindArticleNoByBarcode(ByVal barcode As String) As String
        Dim i As Integer
        Dim result As String = ""

        For i = 0 To Me.Sources.Count - 1
            result = Me.Sources(i).FindArticleByBarcode(barcode)
            If result <> "" Then
                Exit For
            End If
        Next
        Return result
    End Function

    ''' <summary>
    ''' Returns the first product found, or Nothing when every source misses.
    ''' </summary>
    Public Function FindProductByBarcode(ByVal barcode As String) As CDbSessionObject
        Dim i As Integer
        Dim result As CDbSessionObject = Nothing

        For i = 0 To Me.Sources.Count - 1
            result = Me.Sources(i).FindProductByBarcode(barcode)
            If result IsNot Nothing Then
                Exit For
            End If
        Next
        Return result
    End Function

End Class
