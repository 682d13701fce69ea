''' <summary>
''' Keeps one account table (CSkrBusinessLogic) and one VAT table (CVatBusinessLogic) for each
''' account frame. Init builds both tables from the frame lookup list, keyed by each entry's
''' description. Each query has an overload that takes a frame name and one that passes the frame of
''' the current cash account, so the result follows whichever cash account is current when the call
''' is made. Most queries go through SkrTable(frame) or VatTable(frame), which turn an unknown frame
''' into Nothing, "" or 0 and set hasError instead of throwing. reset empties and reloads both
''' tables.
''' </summary>
Public Class CAccountFrames : Implements IDisposable

  ' To detect redundant calls
  Private disposedValue As Boolean = False

  ''' <summary>
  ''' Cleared at the start of every SkrTable(frame) and VatTable(frame) call and set when the frame
  ''' is missing. It therefore describes only the most recent lookup, including lookups made
  ''' indirectly through CashAccount, vatData and the other queries.
  ''' </summary>
  Public hasError As Boolean = False

  ''' <summary>
  ''' Maps a frame name to its account table. Init adds to this dictionary and to vatSets together,
  ''' so both always hold the same keys.
  ''' </summary>
  Private accFrames As New Dictionary(Of String, CSkrBusinessLogic)
  Private vatSets As New Dictionary(Of String, CVatBusinessLogic)

  Public Shared ReadOnly Property CurrentAccountFrame() As String
    Get
      Return CCashAccount.CurrentCashAccount.accountFrame
    End Get
  End Property

  Public ReadOnly Property SkrTable() As CSkrBusinessLogic
    Get
      Return Me.SkrTable(CurrentAccountFrame)
    End Get
  End Property
  ''' <summary>
  ''' The account serving the function in the current cash account's frame, "" when none (SkrTable()(function)).
  ''' </summary>
  Public ReadOnly Property SkrTable(ByVal _function As ESkrFunction) As String
    Get
      Dim skr As CSkrBusinessLogic = Me.SkrTable()
      If skr Is Nothing Then Return ""
      Return skr(_function)
    End Get
  End Property
  Public ReadOnly Property SkrTable(ByVal accountFrame As String) As CSkrBusinessLogic
    Get
      Dim skr As CSkrBusinessLogic = Nothing
      hasError = False
      Try
        ' An unknown frame raises KeyNotFoundException here, and a Nothing name raises
        ' ArgumentNullException. Both are caught, so the caller gets Nothing with hasError set.
        skr = accFrames(accountFrame)
      Catch ex As Exception
        hasError = True
      End Try
      Return skr
    End Get
  End Property

  Public ReadOnly Property VatTable() As CVatBusinessLogic
    Get
      Return Me.VatTable(CurrentAccountFrame)
    End Get
  End Property
  Public ReadOnly Property VatTable(ByVal accountFrame As String) As CVatBusinessLogic
    Get
      Dim vat As CVatBusinessLogic = Nothing
      hasError = False
      Try
        vat = vatSets(accountFrame)
      Catch ex As Exception
        hasError = True
      End Try
      Return vat
    End Get
  End Property

  Public Sub New()
    Init()
  End Sub

  Public Sub Init()
    ' The tables are emptied first so that a repeated call rebuilds them rather than failing on
    ' keys that already exist. Two lookup entries with the same description make Add throw; that
    ' exception is not caught and leaves the tables partly filled.
    accFrames.Clear()
    vatSets.Clear()
    Dim _session As New CDbSession("system")
    Dim li As List(Of CLookup) = _session.GetLookupList("skr_accountframe_lu", "id", "bezeichnung", "")
    For Each lk As CLookup In li
      Dim skr As New CSkrBusinessLogic(lk.description)
      accFrames.Add(lk.description, skr)
      Dim vat As New CVatBusinessLogic(lk.description)
      vatSets.Add(lk.description, vat)
    Next
  End Sub
  Public Sub reset()
    accFrames.Clear()
    vatSets.Clear()
    Init()
  End Sub

  Public Function GetVATvalueFromAccount(ByVal _account As String) As Decimal
    Return GetVATvalueFromAccount(_account, CurrentAccountFrame)
  End Function
  Public Function GetVATvalueFromAccount(ByVal _account As String, ByVal _accountframe As String) As Decimal
    Dim vv As Decimal = 0
    ' Builds a fresh CSkrData for this account and frame instead of reading the cached table. Any
    ' error it reports gives 0, which looks the same as a rate of 0.
    Dim skr As New CSkrData(_account, _accountframe)
    If Not skr.hasError Then
      vv = skr.vat
    End If
    Return vv
  End Function

  Public ReadOnly Property CashAccount() As String
    Get
      Return Me.CashAccount(CurrentAccountFrame)
    End Get
  End Property
  Public ReadOnly Property CashAccount(ByVal accountFrame As String) As String
    Get
      ' Returns "" both for an unknown frame and for a frame with no account for the function.
      ' CabinetAccount and NonpaidPickingGoodAccount follow the same pattern.
      Dim acc As String = ""
      Dim skr As CSkrBusinessLogic = Me.SkrTable(accountFrame)
      If skr IsNot Nothing Then
        acc = skr.CashAccount
      End If
      Return acc
    End Get
  End Property
  Public ReadOnly Property CabinetAccount() As String
    Get
      Return Me.CabinetAccount(CurrentAccountFrame)
    End Get
  End Property
  Public ReadOnly Property CabinetAccount(ByVal accountFrame As String) As String
    Get
      Dim acc As String = ""
      Dim skr As CSkrBusinessLogic = Me.SkrTable(accountFrame)
      If skr IsNot Nothing Then
        acc = skr.CabinetAccount
      End If
      Return acc
    End Get
  End Property
  Public ReadOnly Property NonpaidPickingGoodAccount() As String
    Get
      Return Me.NonpaidPickingGoodAccount(CurrentAccountFrame)
    End Get
  End Property
  Public ReadOnly Property NonpaidPickingGoodAccount(ByVal accountFrame As String) As String
    Get
      Dim acc As String = ""
      Dim skr As CSkrBusinessLogic = Me.SkrTable(accountFrame)
      If skr IsNot Nothing Then
        acc = skr.NonpaidPickingGoodAccount
      End If
      Return acc
    End Get
  End Property

  Public ReadOnly Property defaultVatData() As CVatData
    Get
      Return defaultVatData(CurrentAccountFrame)
    End Get
  End Property
  Public ReadOnly Property defaultVatData(ByVal _accountFrame As String) As CVatData
    Get
      Dim vatData As CVatData = Nothing
      Dim vv As CVatBusinessLogic = Me.VatTable(_accountFrame)
      If vv IsNot Nothing Then
        vatData = vv.vatDefault
      End If
      Return vatData
    End Get
  End Property

  Public ReadOnly Property vatData(ByVal idx As VatSetIndex) As CVatData
    Get
      Return vatData(CurrentAccountFrame, idx)
    End Get
  End Property
  Public ReadOnly Property vatData(ByVal _accountFrame As String, ByVal idx As VatSetIndex) As CVatData
    Get
      Dim vd As CVatData = Nothing
      Dim vat As CVatBusinessLogic = Me.VatTable(_accountFrame)
      If vat IsNot Nothing Then
        vd = vat(idx)
      End If
      Return vd
    End Get
  End Property
  Public ReadOnly Property vatValue(ByVal idx As VatSetIndex) As Decimal
    Get
      Return vatValue(CurrentAccountFrame, idx)
    End Get
  End Property
  Public ReadOnly Property vatValue(ByVal _accountFrame As String, ByVal idx As VatSetIndex) As Decimal
    Get
      Dim vv As Decimal = 0
      Dim vat As CVatBusinessLogic = Me.VatTable(_accountFrame)
      If vat IsNot Nothing Then
        vv = vat.vatValue(idx)
      End If
      Return vv
    End Get
  End Property
  Public ReadOnly Property vatDataByValue(ByVal _value As Decimal) As CVatData
    Get
      Return vatDataByValue(CurrentAccountFrame, _value)
    End Get
  End Property
  Public ReadOnly Property vatDataByValue(ByVal _accountFrame As String, ByVal _value As Decimal) As CVatData
    Get
      Dim vatData As CVatData = Nothing
      Dim vat As CVatBusinessLogic = Me.VatTable(_accountFrame)
      If vat IsNot Nothing Then
        vatData = vat.vatDataByValue(_value)
      End If
      Return vatData
    End Get
  End Property
  Public ReadOnly Property vatSetList() As List(Of CVatData)
    Get
      ' Indexes vatSets directly rather than going through VatTable. An unknown current frame
      ' therefore raises KeyNotFoundException here instead of returning Nothing.
      Return vatSets(CurrentAccountFrame).vatValueList
    End Get
  End Property

  Protected Overridable Sub Dispose(ByVal disposing As Boolean)
    If Not Me.disposedValue Then
      If disposing Then
        accFrames.Clear()
      End If
    End If
    ' Set on every call, so a second Dispose skips the clearing.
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
