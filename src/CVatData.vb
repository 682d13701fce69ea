' Holds one VAT rate record from table mwst_satz: its text, percentage, default flag and income
' and expense accounts within an account frame. It also converts amounts between net, gross and
' tax. The instance methods retrieve, insert and update go through the session property, which
' prefers a session attached with ConnectToSession and otherwise uses the class's own "system"
' session. The shared lookups always use that own session and report failures in the shared
' _hasError and _errMessage. readData is the one place that maps columns to fields, so every load
' path depends on it. A record is addressed two ways: id is the table key, while id_intern
' together with accountFrame identifies the rate inside one frame.
Imports System.Data.OleDb

Public Class CVatData
    Inherits CDbSessionObject
    '///////////////////////////////////////////
    '/// constructors                       /////
    '///////////////////////////////////////////
    Public Sub New()
        clear()
    End Sub
    ''' <summary>
    ''' Loads immediately. _id is matched against the id_intern column together with _accountFrame,
    ''' not against the table key, and a miss leaves a cleared object.
    ''' </summary>
    Public Sub New(_id As Integer, _accountFrame As String)
        clear()
        id = _id
        accountFrame = _accountFrame
        retrieve()
    End Sub
    '////////////////////////////////////////////////////
    '/// member variables       /////////////////////////
    '////////////////////////////////////////////////////
    Public id_intern As Integer
    Public vatValue As Decimal
    Public vatDefault As Boolean
    Public vatText As String
    Public accountIncome As String
    Public accountExpense As String
    Public accountIncomeProduct As String
    Public accountExpenseProduct As String
    Public accountFrame As String
    '///////////////////////////////////
    '/// administrative             ////
    '///////////////////////////////////
    Friend Shared _connectedSession As CDbSession = Nothing
    Friend Shared _session As New CDbSession("system")
    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub
    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub
    Protected Overrides ReadOnly Property tablename() As String
        Get
            Return "mwst_satz"
        End Get
    End Property
    Protected Overrides ReadOnly Property session As CDbSession
        Get
            If (_connectedSession IsNot Nothing) Then Return _connectedSession Else Return _session
        End Get
    End Property
    '///////////////////////////////////
    ' gets
    '///////////////////////////////////
    Public ReadOnly Property index() As VatSetIndex
        Get
            ' Exposes id_intern, the per-frame number, not the table key id.
            Return id_intern
        End Get
    End Property
    '//////////////////////////////////
    ' functions
    '/////////////////////////////////
    Public Overrides Sub clear()
        id_intern = 0
        vatValue = 0.0
        vatDefault = False
        vatText = ""
        accountIncome = ""
        accountExpense = ""
        accountFrame = ""
        hasError = False
        errMessage = ""
        accountIncomeProduct = ""
        accountExpenseProduct = ""
    End Sub
    ''' <summary>
    ''' Copies the key and all data fields from sourceVat, but not its error state, which is reset
    ''' instead.
    ''' </summary>
    Public Sub Assign(ByVal sourceVat As CVatData)
        With sourceVat
            Me.id = .id
            id_intern = .id_intern
            Me.vatValue = .vatValue
            Me.vatDefault = .vatDefault
            Me.vatText = .vatText
            Me.accountIncome = .accountIncome
            Me.accountExpense = .accountExpense
            Me.accountFrame = .accountFrame
            Me.hasError = False
            Me.errMessage = ""
            Me.accountIncomeProduct = .accountIncomeProduct
            Me.accountExpenseProduct = .accountExpenseProduct
        End With
    End Sub
    Public Overrides Sub retrieve()
        hasError = False
        With session
            Try
                ' The WHERE clause compares the id_intern column with the id field, which the
                ' two-argument constructor fills with the per-frame number. Parameters are added
                ' in the order of the placeholders; keep that order when changing the SQL.
                .PrepareSelect("SELECT * FROM " + tablename + " WHERE (id_intern=@p1) AND (accountFrame=@p2)")
                .AddParam("id_intern", id, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("accountFrame", accountFrame, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                If (.Read()) Then
                    Me.readData(session)
                Else
                    id = 0
                    clear()
                End If
                .FinishSelect()
            Catch ex As Exception
                hasError = True
                errMessage = ex.Message
                .AbortSelect()
            End Try
        End With
    End Sub
    Public Sub insert()
        hasError = False
        With session
            Try
                ' id is not written here. After the statement runs, GetId supplies it.
                .PrepareSelect("INSERT INTO mwst_satz (id_intern, bezeichnung, value, [default], income,expense,accountFrame,incomeProduct,expenseProduct) VALUES (@p1, @p2, @p3,@p4,@p5,@p6,@p7,@p8,@p9)")
                .AddParam("id_intern", id_intern, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bezeichnung", vatText, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("value", vatValue, DbType.Decimal, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("default", vatDefault, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("income", accountIncome, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("expense", accountExpense, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("accountFrame", accountFrame, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("incomeProduct", accountIncomeProduct, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("expenseProduct", accountExpenseProduct, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                id = .GetId()
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try
        End With
    End Sub
    ''' <summary>
    ''' Column names differ from field names (bezeichnung fills vatText, value fills vatValue,
    ''' income and expense fill the account fields), so renaming a column means changing this map.
    ''' </summary>
    Public Overloads Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            id = .Value("id", DbType.Int32)
            id_intern = .Value("id_intern", DbType.Int32)
            vatText = .Value("bezeichnung", DbType.AnsiString)
            vatValue = .Value("value", DbType.Decimal)
            vatDefault = .Value("default", DbType.Boolean)
            accountIncome = .Value("income", DbType.AnsiString)
            accountExpense = .Value("expense", DbType.AnsiString)
            accountFrame = .Value("accountFrame", DbType.AnsiString)
            accountIncomeProduct = .Value("incomeProduct", DbType.AnsiString)
            accountExpenseProduct = .Value("expenseProduct", DbType.AnsiString)
        End With
    End Sub
    ''' <summary>
    ''' An empty _accountFrame returns the rates of all frames. The result is Nothing when
    ''' ExecuteSelect returns False. After an exception it is an emptied list if the list was
    ''' already created, so check _hasError to tell a failure from an empty table.
    ''' </summary>
    Public Shared Function retrieveList(Optional ByVal _accountFrame As String = "") As List(Of CVatData)
        Dim result As List(Of CVatData) = Nothing
        _hasError = False
        With _session
            Dim vat As CVatData = Nothing
            Try
                If (_accountFrame = "") Then
                    .PrepareSelect("SELECT * FROM mwst_satz")
                Else
                    .PrepareSelect("SELECT * FROM mwst_satz WHERE accountFrame=@p1")
                    .AddParam("accountFrame", _accountFrame, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                End If

                If (.ExecuteSelect()) Then
                    result = New List(Of CVatData)
                    While (.Read())
                        vat = New CVatData
                        vat.readData(_session)
                        result.Add(vat)
                    End While
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                If (result IsNot Nothing) Then result.Clear()
            End Try
        End With
        Return result
    End Function
    ''' <summary>
    ''' Scans every row of every frame and loads each row flagged default into the same object, so
    ''' with two flagged rows the last one read wins. With no flagged row, the returned object is
    ''' blank but not Nothing.
    ''' </summary>
    Public Shared Function retrieveDefaultVAT() As CVatData
        Dim vat As CVatData = Nothing
        _hasError = False
        With _session
            Try
                .PrepareSelect("SELECT * FROM mwst_satz")
                If (.ExecuteSelect()) Then
                    vat = New CVatData
                    While (.Read())
                        If (CBool(.Value("default", DbType.Boolean))) Then
                            vat.readData(_session)
                        End If
                    End While
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
            End Try
        End With
        Return vat
    End Function
    ''' <summary>
    ''' Takes the first row whose percentage equals value, in the order the database returns them.
    ''' It returns a blank object when no row matches, and Nothing when ExecuteSelect returns False.
    ''' </summary>
    Public Shared Function retrieveByValue(ByVal value As Decimal) As CVatData
        Dim vat As CVatData = Nothing
        _hasError = False
        With _session
            Try
                .PrepareSelect("SELECT * FROM mwst_satz WHERE value=@p")
                .AddParam("value", value, DbType.Decimal, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                If (.ExecuteSelect()) Then
                    vat = New CVatData
                    If (.Read()) Then
                        vat.readData(_session)
                    End If
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
            End Try
        End With
        Return vat
    End Function
    Public Sub update()
        hasError = False
        With session
            Try
                .PrepareSelect("UPDATE mwst_satz SET id_intern=@p0, bezeichnung=@p1, value=@p2, [default]=@p3, income=@p4, expense=@p5, accountFrame=@p6, incomeProduct=@p7, expenseProduct=@p8 WHERE id=@p30")

                .AddParam("id_intern", id_intern, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bezeichnung", vatText, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("value", vatValue, DbType.Decimal, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("default", vatDefault, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("income", accountIncome, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("expense", accountExpense, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("accountFrame", accountFrame, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("incomeProduct", accountIncomeProduct, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("expenseProduct", accountExpenseProduct, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("id", id, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try
        End With
    End Sub
    ''' <summary>
    ''' Extracts the tax contained in a gross sum, with vatValue as the percentage: 119.00 at 19
    ''' gives 119*19/119 = 19.00. The result is rounded to cents, with halves away from zero.
    ''' </summary>
    Shared Function calcVat(ByVal vatValue As Decimal, ByVal sum As Decimal) As Decimal
        calcVat = 0.0
        calcVat = Math.Round(sum * vatValue / (vatValue + 100), 2, MidpointRounding.AwayFromZero)
    End Function
    ''' <summary>
    ''' Turns a net sum into gross: 8.40 at 7 gives 8.40*1.07 = 8.988, which rounds to 8.99.
    ''' </summary>
    Shared Function calcBrutto(ByVal vatValue As Decimal, ByVal sum As Decimal) As Decimal
        calcBrutto = 0.0
        calcBrutto = Math.Round(sum * (1 + vatValue / 100), 2, MidpointRounding.AwayFromZero)
    End Function
    ''' <summary>
    ''' Rebuilds the gross amount from a tax amount, without rounding: tax 19 at 19 percent gives
    ''' 19*119/19 = 119. A zero percentage returns 0 instead of dividing by zero.
    ''' </summary>
    Shared Function calcValue(ByVal vatValue As Decimal, ByVal vatPercent As Decimal) As Decimal
        calcValue = 0.0
        If (vatPercent <> 0) Then calcValue = vatValue * (100 + vatPercent) / vatPercent
    End Function
    ''' <summary>
    ''' Gives the same tax-in-gross result as calcVat by a different formula: 107 at 7 gives
    ''' 107*(1-100/107) = 7.00. Zero or negative percentages yield 0.
    ''' </summary>
    Shared Function calcVatValue(ByVal value As Decimal, ByVal vatPercent As Decimal) As Decimal
        calcVatValue = 0.0
        If vatPercent > 0 Then
            calcVatValue = Math.Round(value * (1 - 100 / (100 + vatPercent)), 2, MidpointRounding.AwayFromZero)
        End If
    End Function
    ''' <summary>
    ''' id is the per-frame number (id_intern). Without a frame, the current cash account's frame is
    ''' used, falling back to the standard cash account. A missing rate and a failed read both give
    ''' 0.
    ''' </summary>
    Public Shared Function LookupVAT(ByVal id As Integer, Optional ByVal accountFrame As String = "") As Decimal
        LookupVAT = 0.0
        If (accountFrame = "") Then
            Dim cashAccount As CCashAccountData = CCashAccount.CurrentCashAccount
            If (cashAccount Is Nothing) Then cashAccount = CCashAccount.GetStandardCashAccount()
            accountFrame = cashAccount.accountFrame
        End If
        Dim vatData As New CVatData(id, accountFrame)
        If (Not vatData.hasError) Then LookupVAT = vatData.vatValue
    End Function
    ''' <summary>
    ''' Returns the table key id of the rate with that percentage, not its id_intern. The result is
    ''' 0 when retrieveByValue returns Nothing.
    ''' </summary>
    Public Shared Function GetVATid(ByVal value As Decimal) As Integer
        GetVATid = 0
        Dim vat As CVatData = retrieveByValue(value)
        If (vat IsNot Nothing AndAlso Not vat.hasError) Then GetVATid = vat.id
    End Function
End Class
