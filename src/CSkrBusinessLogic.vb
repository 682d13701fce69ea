''' <summary>
''' Holds the CSkrData rows of one account frame in memory and answers lookups by account number or
''' by ESkrFunction. The constructor loads the frame's rows once and indexes them twice: by account
''' number, and, for rows with a positive function code, by that code. Named properties such as
''' CashAccount and CabinetAccount map a fixed function to its account number and return "" when no
''' row carries that function. The shared the* properties give the same answers through
''' GlobalCache.VatSkr.SkrTable.
''' </summary>
Public Class CSkrBusinessLogic : Implements IDisposable

  ' To detect redundant calls
  Private disposedValue As Boolean = False

  Private skr As New Dictionary(Of String, CSkrData)
  Private skrWithFunction As New Dictionary(Of Integer, CSkrData)

  Private __accountFrame As String
  Public ReadOnly Property accountFrame() As String
    Get
      Return __accountFrame
    End Get
  End Property


  Public Sub New(ByVal _accountFrame As String)
    __accountFrame = _accountFrame
    ' A Nothing list leaves both tables empty, so every later lookup gives Nothing, "" or 0.
    Dim li As List(Of CSkrData) = CSkrData.retrieveList(accountFrame)
    If li IsNot Nothing Then
      For Each sk As CSkrData In li
        ' Add throws on a repeated account number or on two rows sharing a function code. The
        ' exception is not caught, so it leaves the constructor.
        skr.Add(sk.account, sk)
        If sk.accountFunction > 0 Then
          skrWithFunction.Add(sk.accountFunction, sk)
        End If
      Next
    End If
  End Sub

  Public Function getAccountName(ByVal account As String) As String
    Dim nm As String = ""
    Dim sa As CSkrData = Nothing
    Try
      ' An unknown account raises KeyNotFoundException, which the empty Catch swallows, so the
      ' method returns "".
      sa = skr(account)
      If sa IsNot Nothing Then
        nm = sa.accountName
      End If
    Catch ex As Exception
    End Try
    Return nm
  End Function
  Public Function getSKRAccount(ByVal _account As String) As CSkrData
    ' Numbers shorter than four characters and unknown numbers give Nothing.
    If _account.Length < 4 OrElse Not skr.ContainsKey(_account) Then Return Nothing
    Return skr(_account)
  End Function
  Public Function GetVATvalueFromAccount(ByVal _account As String) As Decimal
    Dim vv As Decimal = 0
    ' Unknown numbers and numbers shorter than four characters give 0, the same as an account
    ' whose VAT is 0. For example, "123" returns 0 even if that key is stored.
    Dim sk As CSkrData = getSKRAccount(_account)
    If sk IsNot Nothing Then
      If Not sk.hasError Then
        vv = sk.vat
      End If
      Return vv
    End If
    Return 0
  End Function
  Private Function _getSKRAccountByFunction(ByVal _function As ESkrFunction) As CSkrData
    If skrWithFunction.ContainsKey(_function) Then
      Return skrWithFunction(_function)
    End If
    Return Nothing
  End Function
  ''' <summary>
  ''' Codes of 0 or below are never indexed by the constructor, so asking for them always gives "".
  ''' </summary>
  Default Public ReadOnly Property SkrAccountByFunction(ByVal _function As ESkrFunction) As String
    Get
      Dim sk As CSkrData = _getSKRAccountByFunction(_function)
      If sk IsNot Nothing Then
        Return sk.account
      End If
      Return ""
    End Get
  End Property

  Public ReadOnly Property CashAccount() As String
    Get
      Return Me.SkrAccountByFunction(ESkrFunction.CashIncomeVATFull)
    End Get
  End Property
  Public ReadOnly Property CabinetAccount() As String
    Get
      Return Me.SkrAccountByFunction(ESkrFunction.Cabinet)
    End Get
  End Property
  Public ReadOnly Property NonpaidPickingGoodAccount() As String
    Get
      Return Me.SkrAccountByFunction(ESkrFunction.NonpaidPickingGood)
    End Get
  End Property

  Public ReadOnly Property CashTransferToBank() As String
    Get
      Dim acc As String
      ' A missing or empty setting counts as False. Any other value is converted to Boolean when
      ' tested: "True" or "1" picks the transfer account, "False" or "0" picks the bank account,
      ' and text that cannot be converted raises InvalidCastException.
      Dim v As Object = CConfiguration.SysGetProfile("WithdrawelToTransferAccount", "")
      If v Is Nothing OrElse v.ToString() = "" Then
        v = False
      End If
      If v Then
        acc = Me.SkrAccountByFunction(ESkrFunction.TransferAccount)
      Else
        acc = Me.SkrAccountByFunction(ESkrFunction.Bank)
      End If
      Return acc
    End Get
  End Property

  Public Shared ReadOnly Property theCashAccount() As String
    Get
      Return GlobalCache.VatSkr.SkrTable.CashAccount
    End Get
  End Property
  Public Shared ReadOnly Property theCabinetAccount() As String
    Get
      Return GlobalCache.VatSkr.SkrTable.CabinetAccount
    End Get
  End Property
  Public Shared ReadOnly Property theNonpaidPickingGoodAccount() As String
    Get
      Return GlobalCache.VatSkr.SkrTable.NonpaidPickingGoodAccount
    End Get
  End Property
  Public Shared ReadOnly Property theSkrAccountByFunction(ByVal _function As ESkrFunction) As String
    Get
      Return GlobalCache.VatSkr.SkrTable.SkrAccountByFunction(_function)
    End Get
  End Property

  Public Shared ReadOnly Property theCashTransferToBank() As String
    Get
      Return GlobalCache.VatSkr.SkrTable.CashTransferToBank
    End Get
  End Property
  Public Shared ReadOnly Property theCouponAccount() As String
    Get
      Return GlobalCache.VatSkr.SkrTable.SkrAccountByFunction(ESkrFunction.CashIncomeVATNone)
    End Get
  End Property

  Protected Overridable Sub Dispose(ByVal disposing As Boolean)
    If Not Me.disposedValue Then
      If disposing Then
        skr.Clear()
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
