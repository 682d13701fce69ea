''' <summary>
''' Holds the VAT sets of one account frame in seven fixed slots, numbered 0 to 6, and answers
''' lookups by slot or by rate. init always creates the seven slots first and then copies each
''' loaded CVatData row into the slot named by its id_intern. Slots that no row fills stay as empty
''' CVatData objects. The shared properties query GlobalCache.VatSkr and return "" or 0 when no set
''' matches.
''' </summary>
Public Class CVatBusinessLogic : Implements IDisposable

  ' To detect redundant calls
  Private disposedValue As Boolean = False

  Private vatD As New Dictionary(Of Integer, CVatData)

  Private __accountFrame As String
  Public ReadOnly Property accountFrame() As String
    Get
      Return __accountFrame
    End Get
  End Property
  ''' <summary>
  ''' Holds the loaded row flagged as default, not its slot copy. The last flagged row wins; if no
  ''' row is flagged, the field keeps its earlier value, which is Nothing on the first load.
  ''' </summary>
  Public vatDefault As CVatData
  Public hasError As Boolean = False

  Public Sub New(ByVal _accountFrame As String)
    init(_accountFrame)
  End Sub

  Private Sub init(ByVal _accountFrame As String)
    __accountFrame = _accountFrame
    Dim li As List(Of CVatData) = CVatData.retrieveList(accountFrame)
    vatD.Clear()
    For i As Integer = 0 To 6
      vatD.Add(i, New CVatData)
    Next
    If li IsNot Nothing Then
      Dim vatData As CVatData
      For Each vd As CVatData In li
        ' An id_intern outside 0 to 6 raises KeyNotFoundException, which is not caught and leaves
        ' the constructor.
        vatData = vatD(vd.id_intern)
        vatData.Assign(vd)
        If vd.vatDefault Then
          vatDefault = vd
        End If
      Next
    End If
  End Sub
  Public Sub reset(ByVal _accountFrame As String)
    vatD.Clear()
    init(_accountFrame)
  End Sub

  Default Public ReadOnly Property vatData(ByVal idx As VatSetIndex) As CVatData
    Get
      Dim vd As CVatData = Nothing
      hasError = False
      Try
        ' A missing slot gives Nothing with hasError set; hasError is reset on every call.
        vd = vatD(idx)
      Catch ex As Exception
        hasError = True
      End Try
      Return vd
    End Get
  End Property
  Public ReadOnly Property vatDataByValue(ByVal _value As Decimal) As CVatData
    Get
      Dim vd As CVatData = Nothing
      hasError = False
      Try
        ' Linear search that returns the first slot whose vatValue equals _value. If two sets
        ' share a rate, the one enumerated first wins; no match gives Nothing.
        For Each v As CVatData In vatD.Values
          vd = v
          If vd.vatValue = _value Then
            Exit For
          End If
          vd = Nothing
        Next
      Catch ex As Exception
        hasError = True
      End Try
      Return vd
    End Get
  End Property

  Public ReadOnly Property vatValue(ByVal idx As VatSetIndex) As Decimal
    Get
      Dim vd As CVatData = Me.vatData(idx)
      ' A missing slot gives 0, which callers cannot tell apart from a set whose rate is 0.
      Dim vv As Decimal
      If vd IsNot Nothing Then
        vv = vd.vatValue
      Else
        vv = 0
      End If
      Return vv
    End Get
  End Property

  Public ReadOnly Property vatValueList() As List(Of CVatData)
    Get
      ' Always holds all seven slots, including ones no row filled. The list is new on each call,
      ' but its items are the table's own objects.
      Dim li As New List(Of CVatData)
      For Each vd As CVatData In vatD.Values
        li.Add(vd)
      Next
      Return li
    End Get
  End Property
  Public Shared Function LookupVAT(ByVal id As Integer) As Decimal
    Dim vatValue As Decimal = 0
    Dim vd As CVatData = GlobalCache.VatSkr.vatData(id)
    If vd IsNot Nothing Then
      vatValue = vd.vatValue
    End If
    Return vatValue
  End Function
  Public Shared ReadOnly Property ExpenseAccount(ByVal vatset As Integer) As String
    Get
      Dim vd As CVatData = GlobalCache.VatSkr.vatData(vatset)
      If vd IsNot Nothing Then
        Return vd.accountExpense
      End If
      Return ""
    End Get
  End Property
  Public Shared ReadOnly Property ExpenseAccountProduct(ByVal vatset As Integer) As String
    Get
      Dim vd As CVatData = GlobalCache.VatSkr.vatData(vatset)
      If vd IsNot Nothing Then
        Return vd.accountExpenseProduct
      End If
      Return ""
    End Get
  End Property
  Public Shared ReadOnly Property IncomeAccountI(ByVal vatset As Integer) As String
    Get
      Dim vd As CVatData = GlobalCache.VatSkr.vatData(vatset)
      If vd IsNot Nothing Then
        Return vd.accountIncome
      End If
      Return ""
    End Get
  End Property
  Public Shared ReadOnly Property IncomeAccountProductI(ByVal vatset As Integer) As String
    Get
      Dim vd As CVatData = GlobalCache.VatSkr.vatData(vatset)
      If vd IsNot Nothing Then
        Return vd.accountIncomeProduct
      End If
      Return ""
    End Get
  End Property
  Public Shared ReadOnly Property IncomeAccount(ByVal vatvalue As Decimal) As String
    Get
      ' Matches by rate, so a rate shared by several sets gives the income account of the first
      ' match.
      Dim vd As CVatData = GlobalCache.VatSkr.vatDataByValue(vatvalue)
      If vd IsNot Nothing Then
        Return vd.accountIncome
      End If
      Return ""
    End Get
  End Property
  Public Shared ReadOnly Property IncomeAccountProduct(ByVal vatvalue As Decimal) As String
    Get
      Dim vd As CVatData = GlobalCache.VatSkr.vatDataByValue(vatvalue)
      If vd IsNot Nothing Then
        Return vd.accountIncomeProduct
      End If
      Return ""
    End Get
  End Property

  Protected Overridable Sub Dispose(ByVal disposing As Boolean)
    If Not Me.disposedValue Then
      If disposing Then
        vatD.Clear()
      End If
    End If
    Me.disposedValue = True
  End Sub

#Region " IDisposable Support "
  ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
  Public Sub Dispose() Implements IDisposable.Dispose
    ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
    Dispose(True)
    GC.SuppressFinalize(Me)
  End Sub
#End Region

End Class
