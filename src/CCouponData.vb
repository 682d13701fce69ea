' Maps rows of the coupon table onto CCouponData objects and back, using CDbSessionObject's
' generic field access. Instance methods load one coupon by id or by number, insert or update it,
' lower or restore its remaining value, generate a coupon number and print the coupon with a Code
' 128 barcode. Shared methods return lists of coupons or delete one by number. All database work
' goes through the session returned by _session: a session handed in through ConnectToSession
' takes priority, otherwise the class's own default session is used. Every database method resets
' the error state first and reports failures through hasError/errMessage (instance) or
' _hasError/_errMessage (shared) rather than letting the exception escape.
Imports System.Data.OleDb
Imports System.Text.RegularExpressions

Public Class CCouponData
    Inherits CDbSessionObject

    ''' <summary>
    ''' CreateCouponNumber fills this with ten leading digits followed by a six-digit value suffix.
    ''' Lookups by number and deletion also use it.
    ''' </summary>
    Public couponNumber As String

    Public sellingDate As Date
    Public validDate As Date
    Public billingDate As Date
    ''' <summary>
    ''' These are the backing fields for sellingValue and billingValue. Writing them directly skips
    ''' the 9999 cap that the properties apply.
    ''' </summary>
    Public _sellingValue As Decimal
    Public _billingValue As Decimal
    ''' <summary>
    ''' This is the amount still available on the coupon. updateRemainingValue lowers it, storno
    ''' raises it, and retrieveListOpenCoupons selects rows where it is non-zero.
    ''' </summary>
    Public remainingValue As Decimal
    Public couponType As Integer
    Public takehomeEAN As String
    Public serviceEAN As String
    Public validForCustomer As String
    Public validForCustomerName As String
    Public billingCustomer As String
    Public billingCustomerName As String
    Public remark As String
    Public encashed As Boolean
    Public containsVat As Boolean

    ''' <summary>
    ''' While set, this takes precedence over __session. Both are shared, so connecting a session
    ''' redirects every CCouponData instance and all shared list methods at once.
    ''' </summary>
    Friend Shared _connectedSession As CDbSession = Nothing
    Protected Shared _tablename As String = "coupon"
    ''' <summary>
    ''' This default session is created with the class and is used whenever no session is connected.
    ''' </summary>
    Protected Shared __session As New CDbSession("coupon")

    ''' <summary>
    ''' Only the reference is stored and the caller keeps ownership. DisconnectFromSession falls
    ''' back to the default session.
    ''' </summary>
    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub

    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub

    Friend Shared ReadOnly Property _session() As CDbSession
        Get
            If _connectedSession IsNot Nothing Then
                Return _connectedSession
            Else
                Return __session
            End If
        End Get
    End Property

    ''' <summary>
    ''' Instance methods reach the database through this override, which follows _session. The
    ''' shared methods and the instances therefore always use the same connection.
    ''' </summary>
    Protected Overrides ReadOnly Property session() As CDbSession
        Get
            Return _session
        End Get
    End Property

    Protected Overrides ReadOnly Property tablename() As String
        Get
            Return _tablename
        End Get
    End Property

    Public Sub New()
        Me.clear()
    End Sub
    Public Sub New(ByVal _id As Integer)
        Me.clear()

        Me.id = _id

        Me.retrieve()
    End Sub
    ''' <summary>
    ''' Loads through retrieveByCouponNumber, which uses LIKE. If no row matches, the data fields
    ''' keep the defaults that clear just set.
    ''' </summary>
    Public Sub New(ByVal _couponNumber As String)
        Me.clear()

        Me.couponNumber = _couponNumber

        Me.retrieveByCouponNumber()
    End Sub

    ''' <summary>
    ''' Resets every data field except id. Dates become Date's default value (Nothing), and
    ''' containsVat defaults to True, not False.
    ''' </summary>
    Public Overrides Sub clear()
        couponNumber = ""
        sellingDate = Nothing
        validDate = Nothing
        billingDate = Nothing
        sellingValue = 0
        billingValue = 0
        remainingValue = 0
        couponType = 0
        takehomeEAN = ""
        serviceEAN = ""
        validForCustomer = ""
        validForCustomerName = ""
        billingCustomer = ""
        billingCustomerName = ""
        remark = ""
        encashed = False
        containsVat = True
    End Sub

    ''' <summary>
    ''' The setter caps the value at 9999 but sets no lower bound: assigning 12500 stores 9999, and
    ''' assigning -50 stores -50.
    ''' </summary>
    Public Property billingValue() As Decimal
        Set(ByVal value As Decimal)
            _billingValue = Math.Min(value, 9999)
        End Set
        Get
            Return _billingValue
        End Get
    End Property
    Public Property sellingValue() As Decimal
        Set(ByVal value As Decimal)
            _sellingValue = Math.Min(value, 9999)
        End Set
        Get
            Return _sellingValue
        End Get
    End Property

    ''' <summary>
    ''' The session must already be positioned on a row by Read. Amounts pass through the
    ''' sellingValue and billingValue properties, so a stored amount above 9999 is capped when it is
    ''' loaded.
    ''' </summary>
    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            id = .Value("id", DbType.Int32)
            couponNumber = .Value("couponNumber", DbType.AnsiString)
            sellingDate = .Value("sellingDate", DbType.DateTime)
            validDate = .Value("validDate", DbType.DateTime)
            billingDate = .Value("billingDate", DbType.DateTime)
            sellingValue = .Value("sellingValue", DbType.Currency)
            billingValue = .Value("billingValue", DbType.Currency)
            remainingValue = .Value("remainingValue", DbType.Currency)
            couponType = .Value("couponType", DbType.Int32)
            takehomeEAN = .Value("takehomeEAN", DbType.AnsiString)
            serviceEAN = .Value("serviceEAN", DbType.AnsiString)
            validForCustomer = .Value("validForCustomer", DbType.AnsiString)
            validForCustomerName = .Value("validForCustomerName", DbType.AnsiString)
            billingCustomer = .Value("billingCustomer", DbType.AnsiString)
            billingCustomerName = .Value("billingCustomerName", DbType.AnsiString)
            remark = .Value("remark", DbType.AnsiString)
            encashed = .Value("encashed", DbType.Boolean)
            containsVat = .Value("containsVat", DbType.Boolean)
        End With
    End Sub

    ''' <summary>
    ''' Unknown field names are ignored, and id cannot be set here even though GetValue returns it.
    ''' The Object value is converted implicitly to the field's type, so an incompatible value
    ''' raises a cast exception.
    ''' </summary>
    Public Overrides Sub SetValue(ByVal fieldName As String, ByVal _value As Object, Optional ByVal onlyCheck As Boolean = False)
        Select Case fieldName
            Case "couponNumber" : couponNumber = _value
            Case "sellingDate" : sellingDate = _value
            Case "validDate" : validDate = _value
            Case "billingDate" : billingDate = _value
            Case "sellingValue" : sellingValue = _value
            Case "billingValue" : billingValue = _value
            Case "remainingValue" : remainingValue = _value
            Case "couponType" : couponType = _value
            Case "takehomeEAN" : takehomeEAN = _value
            Case "serviceEAN" : serviceEAN = _value
            Case "validForCustomer" : validForCustomer = _value
            Case "validForCustomerName" : validForCustomerName = _value
            Case "billingCustomer" : billingCustomer = _value
            Case "billingCustomerName" : billingCustomerName = _value
            Case "remark" : remark = _value
            Case "encashed" : encashed = _value
            Case "containsVat" : containsVat = _value
        End Select
    End Sub

    ''' <summary>
    ''' Returns Nothing for any name not listed. Unset dates come back as Date's default value, not
    ''' as Nothing.
    ''' </summary>
    Public Overrides Function GetValue(ByVal fieldName As String) As Object
        Select Case fieldName
            Case "id" : Return id
            Case "couponNumber" : Return couponNumber
            Case "sellingDate" : Return sellingDate
            Case "validDate" : Return validDate
            Case "billingDate" : Return billingDate
            Case "sellingValue" : Return sellingValue
            Case "billingValue" : Return billingValue
            Case "remainingValue" : Return remainingValue
            Case "couponType" : Return couponType
            Case "takehomeEAN" : Return takehomeEAN
            Case "serviceEAN" : Return serviceEAN
            Case "validForCustomer" : Return validForCustomer
            Case "validForCustomerName" : Return validForCustomerName
            Case "billingCustomer" : Return billingCustomer
            Case "billingCustomerName" : Return billingCustomerName
            Case "remark" : Return remark
            Case "encashed" : Return encashed
            Case "containsVat" : Return containsVat
        End Select

        Return Nothing
    End Function

    ''' <summary>
    ''' Matches with LIKE, so wildcard characters in couponNumber act as patterns. Only the first
    ''' returned row is read, and if none is found the object's fields are left unchanged.
    ''' </summary>
    Public Sub retrieveByCouponNumber()
        hasError = False

        With session
            Try
                .PrepareSelect(String.Format("SELECT * FROM {0} WHERE couponNumber LIKE @p1", tablename))
                .AddParam("couponNumber", couponNumber)
                If .ExecuteSelect Then
                    If .Read Then
                        readData(session)
                    End If
                End If
                ' FinishSelect is reached only when no exception occurred. The catch path calls
                ' AbortSelect instead, so the select is closed on both paths.
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Writes every field except id as a new row. Afterwards it reads the generated key into id, so
    ''' that update and storno can target this row.
    ''' </summary>
    Public Sub insert()
        hasError = False

        With session
            Try
                .PrepareSelect("INSERT INTO " & tablename & " (couponNumber,sellingDate,validDate,billingDate,sellingValue,billingValue,remainingValue,couponType,takehomeEAN,serviceEAN,validForCustomer,validForCustomerName,billingCustomer,billingCustomerName,remark,encashed,containsVat) VALUES (@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10,@p11,@p12,@p13,@p14,@p15,@p16,@17)")
                .AddParam("couponNumber", couponNumber)
                .AddParam("sellingDate", dnull(sellingDate), DbType.Date)
                .AddParam("validDate", dnull(validDate), DbType.Date)
                .AddParam("billingDate", dnull(billingDate), DbType.Date)

                .AddParam("sellingValue", sellingValue, DbType.Currency)
                .AddParam("billingValue", billingValue, DbType.Currency)
                .AddParam("remainingValue", remainingValue, DbType.Currency)

                .AddParam("couponType", couponType, DbType.Int32)
                .AddParam("takehomeEAN", takehomeEAN)
                .AddParam("serviceEAN", serviceEAN)
                .AddParam("validForCustomer", validForCustomer)
                .AddParam("validForCustomerName", validForCustomerName)
                .AddParam("billingCustomer", billingCustomer)
                .AddParam("billingCustomerName", billingCustomerName)
                .AddParam("remark", remark)

                .AddParam("encashed", encashed, DbType.Boolean)
                .AddParam("containsVat", containsVat, DbType.Boolean)

                .ExecuteSelect()

                ' GetId is read before FinishSelect, while the insert's command is still open.
                id = .GetId

                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Rewrites every column of the row whose id matches this object, so id must first be set by
    ''' insert or by a retrieve.
    ''' </summary>
    Public Sub update()
        hasError = False

        With session
            Try
                .PrepareSelect("UPDATE " & tablename & " SET couponNumber=@p1, sellingDate=@p2, validDate=@p3, billingDate=@p4, sellingValue=@p5, billingValue=@p6, remainingValue=@p16, couponType=@p7, takehomeEAN=@p8, serviceEAN=@p9, validForCustomer=@p10, validForCustomerName=@p11, billingCustomer=@p12, billingCustomerName=@p13, remark=@p14, encashed=@p15, containsVat=@16 WHERE id=@p30")
                .AddParam("couponNumber", couponNumber)
                .AddParam("sellingDate", dnull(sellingDate), DbType.Date)
                .AddParam("validDate", dnull(validDate), DbType.Date)
                .AddParam("billingDate", dnull(billingDate), DbType.Date)

                .AddParam("sellingValue", sellingValue, DbType.Currency)
                .AddParam("billingValue", billingValue, DbType.Currency)
                .AddParam("remainingValue", remainingValue, DbType.Currency)

                .AddParam("couponType", couponType, DbType.Int32)
                .AddParam("takehomeEAN", takehomeEAN)
                .AddParam("serviceEAN", serviceEAN)
                .AddParam("validForCustomer", validForCustomer)
                .AddParam("validForCustomerName", validForCustomerName)
                .AddParam("billingCustomer", billingCustomer)
                .AddParam("billingCustomerName", billingCustomerName)
                .AddParam("remark", remark)

                .AddParam("encashed", encashed, DbType.Boolean)
                .AddParam("containsVat", containsVat, DbType.Boolean)

                ' id is bound last, as the key for the WHERE clause.
                .AddParam("id", id, DbType.Int32, DataRowVersion.Original)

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
    ''' The subtraction must leave a positive balance. With remainingValue 20, billing 5 leaves 15,
    ''' saves it and returns True; billing 20 or 25 returns False and changes nothing. True is
    ''' returned even when the update fails, so check hasError as well.
    ''' </summary>
    Public Function updateRemainingValue(ByVal billed As Decimal) As Boolean
        If remainingValue - billed > 0 Then
            remainingValue -= billed
            update()
        Else
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' The value is concatenated into SQL, so only letters, digits, underscore, square brackets,
    ''' dot, comma and space are allowed. "sellingDate DESC, id" passes, while a quote, semicolon or
    ''' dash yields an empty string, and then no ORDER BY is added. Nothing also yields an empty
    ''' string.
    ''' </summary>
    Private Shared Function safeOrderBy(ByVal orderByField As String) As String
        If orderByField Is Nothing OrElse Not Regex.IsMatch(orderByField, "^[A-Za-z0-9_\[\]\., ]*$") Then Return ""
        Return orderByField
    End Function

    ''' <summary>
    ''' Returns Nothing if ExecuteSelect reports failure or an exception occurs before the list
    ''' exists. It returns an empty list if an exception occurs after the list was created, and
    ''' otherwise one CCouponData per row.
    ''' </summary>
    Public Shared Function retrieveList(Optional ByVal orderByField As String = "") As List(Of CDbSessionObject)
        Dim ret As List(Of CDbSessionObject) = Nothing

        _hasError = False
        orderByField = safeOrderBy(orderByField)

        With _session
            Dim obj As CCouponData = Nothing

            Try
                .PrepareSelect("SELECT * FROM " + _tablename + IIf(orderByField <> "", " ORDER BY " & orderByField, ""))

                If .ExecuteSelect Then
                    ret = New List(Of CDbSessionObject)

                    While .Read
                        ' Each row needs its own object because the list keeps a reference to it.
                        ' Reusing obj would make every entry show the last row.
                        obj = New CCouponData
                        obj.readData(_session)
                        ret.Add(obj)
                    End While
                End If

                .FinishSelect()

            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                ' Rows read before the failure are discarded, so the caller never receives a
                ' partial list.
                If ret IsNot Nothing Then ret.Clear()
            End Try
        End With

        Return ret
    End Function

    ''' <summary>
    ''' Follows the same flow as retrieveList, restricted to rows whose remainingValue is non-zero.
    ''' Negative remainders therefore count as open too.
    ''' </summary>
    Public Shared Function retrieveListOpenCoupons(Optional ByVal orderByField As String = "") As List(Of CDbSessionObject)
        Dim ret As List(Of CDbSessionObject) = Nothing

        _hasError = False
        orderByField = safeOrderBy(orderByField)

        With _session
            Dim obj As CCouponData = Nothing

            Try
                .PrepareSelect("SELECT * FROM " + _tablename + " WHERE remainingValue<>0" + IIf(orderByField <> "", " ORDER BY " & orderByField, ""))

                If .ExecuteSelect Then
                    ret = New List(Of CDbSessionObject)

                    While .Read
                        obj = New CCouponData
                        obj.readData(_session)
                        ret.Add(obj)
                    End While
                End If

                .FinishSelect()

            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                If ret IsNot Nothing Then ret.Clear()
            End Try
        End With

        Return ret
    End Function

    ''' <summary>
    ''' For a new number, ten digits come from a GUID hash, padded when shorter and cut to ten,
    ''' followed by billingValue in cents as six digits. A hash of 1234567890 and a billingValue of
    ''' 25.50 give 1234567890002550. An existing number is kept but cut to ten characters before the
    ''' suffix is appended, so calling this again after a value change replaces only the suffix. If
    ''' billingValue is zero or less, the number is cleared.
    ''' </summary>
    Public Overloads Sub CreateCouponNumber()
        If billingValue > 0 Then
            Dim valuestr As String

            If couponNumber = "" Then
                Dim yearStr As String = ""

                couponNumber = Math.Abs(System.Guid.NewGuid().GetHashCode()).ToString()

                If couponNumber.Length < 10 Then
                    If couponNumber.Length >= 5 Then
                        ' The padding is random digits followed by ten zeros, and only as much as
                        ' fits survives the later cut to ten characters. For example, a 7-digit
                        ' hash keeps the first 3 padding characters.
                        yearStr = CInt(Rnd() * 10 ^ (10 - couponNumber.Length)).ToString & "0000000000"
                    Else
                        yearStr = CInt(Rnd() * 100000).ToString _
                                  & CInt(Rnd() * 10 ^ (5 - couponNumber.Length)).ToString & "0000000000"
                    End If
                    couponNumber &= yearStr
                End If

                couponNumber = Mid(couponNumber, 1, 10)
            Else
                couponNumber = Mid(couponNumber, 1, 10)
            End If

            ' Because billingValue is capped at 9999, the cent value is at most 999900 and always
            ' fits the six-digit field. For example, 5.00 becomes 500 and is padded to 000500.
            valuestr = CInt(billingValue * 100).ToString

            If valuestr.Length < 6 Then
                valuestr = Mid("000000", 1, 6 - valuestr.Length) & valuestr
            End If

            couponNumber &= valuestr
        Else
            couponNumber = ""
        End If
    End Sub

    ''' <summary>
    ''' Checks whether the coupon's remark already exists as a name in coupon_names_lu. It returns
    ''' False both when the name is absent and when the query fails, so hasError tells the two
    ''' apart.
    ''' </summary>
    Public Function existsLookup() As Boolean
        Dim ret As Boolean = False

        hasError = False

        With session
            Try
                .PrepareSelect("SELECT * FROM coupon_names_lu WHERE bezeichnung=@p1")
                .AddParam("bezeichnung", remark)
                If .ExecuteSelect Then
                    If .Read Then
                        ret = True
                    End If
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try
        End With

        Return ret
    End Function

    ''' <summary>
    ''' Stores remark as a new name without checking for duplicates; existsLookup can be called
    ''' first.
    ''' </summary>
    Public Sub addNameToLookup()
        hasError = False

        With session
            Try
                .PrepareSelect("INSERT INTO coupon_names_lu (bezeichnung) VALUES (@p1)")

                .AddParam("bezeichnung", remark)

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
    ''' Reverses an encashment on a stored coupon. Billing data is cleared, the coupon is marked not
    ''' encashed, and the absolute cash-back amount is added back, so -10 and 10 both raise
    ''' remainingValue by 10. Objects with an id of 0 or less are left untouched.
    ''' </summary>
    Public Sub storno(ByVal cashBackValue As Decimal)
        If id > 0 Then
            billingDate = Nothing
            billingCustomer = ""
            billingCustomerName = ""
            remainingValue += Math.Abs(cashBackValue)
            encashed = False

            update()
        End If
    End Sub

    ''' <summary>
    ''' Prints the number, expiry date, customer name, an optional value line and a Code 128 barcode
    ''' of the number. For an untouched coupon (remainingValue equals billingValue) the user is
    ''' asked whether to show the value; otherwise the remaining value is always printed. If
    ''' Initialize fails, nothing is printed. Errors appear in a message box rather than in
    ''' hasError.
    ''' </summary>
    Public Sub print()
        Dim usePrinter As Boolean = False

        Using ptr As New CPrintRTFText
            Try
                Dim _cb As New CBarCode(couponNumber)
                Dim _code As String = _cb.GetCode128

                If ptr.Initialize Then
                    ptr.PrintTheFooter = True

                    Dim textfont As Font = New Font("Arial", 3, FontStyle.Regular, GraphicsUnit.Millimeter)
                    Dim boldfont As Font = New Font("Arial", 6, FontStyle.Bold, GraphicsUnit.Millimeter)
                    ' The barcode string from GetCode128 is printed in this font. If no font of
                    ' that name is installed, it appears as plain characters.
                    Dim codefont As Font = New Font("Code 128", 15, FontStyle.Regular, GraphicsUnit.Millimeter)

                    ptr.addLine(String.Format("Gutscheinnummer: {0}", couponNumber), textfont)
                    ' {0:d} and {0:c} use the current culture's short date and currency formats.
                    ptr.addLine(String.Format("Gültig bis: {0:d}", validDate.Date), textfont)
                    ptr.addLine(String.Format("Gültig für: {0}", validForCustomerName), textfont)
                    If remainingValue = billingValue Then
                        If MsgBox("Soll der Einlösewert auf dem Gutschein sichtbar sein?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                            ptr.addLine(String.Format("Wert: {0:c}", remainingValue), boldfont)
                        End If
                    Else
                        ptr.addLine(String.Format("Restwert: {0:c}", remainingValue), boldfont)
                    End If
                    ptr.addLine(_code, codefont)
                    ptr.DocumentName = String.Format("Gutschein {0}", couponNumber)
                    ptr.Print("")
                End If
            Catch ex As Exception
                MsgBox(String.Format("Beim Druck des Gutscheins ist ein Fehler aufgetreten: {0}",
                                       ex.Message))
            End Try
        End Using

    End Sub

    ''' <summary>
    ''' Deletes by exact match (=) on couponNumber, unlike retrieveByCouponNumber, which uses LIKE.
    ''' Errors go to the shared _hasError/_errMessage.
    ''' </summary>
    Public Shared Sub [remove](ByVal couponID As String)
        _hasError = False

        With _session
            Try
                .PrepareSelect(String.Format("DELETE * FROM {0} WHERE couponNumber=@p1", _tablename))
                .AddParam("couponNumber", couponID, DbType.AnsiString)
                .ExecuteSelect()
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Builds a list of coupons still carrying value as of _to. The first query takes coupons sold
    ''' up to _to whose remainingValue still equals billingValue. A second pass asks CIncomeValue
    ''' for coupon numbers with positions up to _to and adds some of those coupons as fresh copies.
    ''' Each copy's remainingValue is recomputed as billingValue minus the sum encashed up to _to,
    ''' and this figure is never saved.
    ''' </summary>
    Public Shared Function retrieveAllCouponsThatAreNotEncashedInATimespan(ByVal _to As Date, Optional ByVal orderByField As String = "") As List(Of CDbSessionObject)
        _hasError = False
        orderByField = safeOrderBy(orderByField)

        Dim ret As List(Of CDbSessionObject) = Nothing

        With _session
            Dim obj As CCouponData = Nothing

            Try
                ' Only the date is bound as a parameter. The condition text and the checked ORDER
                ' BY are formatted into the statement.
                .PrepareSelect(String.Format("SELECT * FROM {0} WHERE {1}{2}", _tablename, " ((remainingValue = billingValue) AND (sellingDate<=@p1)) ", IIf(orderByField <> "", " ORDER BY " & orderByField, "")))
                .AddParam("sellingDate", _to, DbType.Date)
                If .ExecuteSelect Then
                    ret = New List(Of CDbSessionObject)

                    While .Read
                        obj = New CCouponData
                        obj.readData(_session)
                        ret.Add(obj)
                    End While
                End If

                .FinishSelect()

                Try
                    Dim hitList As New Dictionary(Of Integer, Boolean)

                    ' Both sessions are opened with Begin before the nested queries, and both are
                    ' closed with Finish on success and on failure alike.
                    CIncomeValue._session.Begin()
                    _session.Begin()

                    Dim couponnumbers As List(Of String) = CIncomeValue.retrievePositionOfCouponUntil(_to, 0)

                    If couponnumbers IsNot Nothing Then
                        ' The shared error flag is checked after the CIncomeValue call. A set flag
                        ' is turned into an exception so that the outer handler reports it.
                        If _hasError Then
                            Throw New Exception(_errMessage)
                        Else
                            Dim couponValueSum As Decimal
                            ' One object is reused for all lookups. Entries added to the list are
                            ' loaded fresh by id, so they do not share it.
                            Dim _coupon As New CCouponData
                            Dim addToList As CCouponData

                            For Each positionCouponNumber As String In couponnumbers
                                couponValueSum = CIncomeValue.retrieveCouponEncashedSum(positionCouponNumber, _to, 0)
                                _coupon.clear()
                                _coupon.couponNumber = positionCouponNumber
                                _coupon.retrieveByCouponNumber()
                                If _coupon.id > 0 Then
                                    If _coupon.remainingValue > 0 Then
                                        ' For example, a coupon with billingValue 50 and an
                                        ' encashed sum of 20 up to _to is added with
                                        ' remainingValue 30. A sum of 0, or of exactly 50, adds
                                        ' nothing.
                                        If couponValueSum <> 0 Then
                                            If couponValueSum <> _coupon.billingValue Then
                                                ' hitList is keyed by id, so a coupon that appears
                                                ' in several positions is added only once.
                                                If Not hitList.ContainsKey(_coupon.id) Then
                                                    addToList = New CCouponData(_coupon.id)
                                                    addToList.remainingValue = addToList.billingValue - couponValueSum
                                                    ret.Add(addToList)
                                                    hitList.Add(_coupon.id, True)
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            Next
                        End If
                    End If
                    hitList.Clear()
                    _session.Finish()
                    CIncomeValue._session.Finish()
                Catch ex As Exception
                    _session.Finish()
                    CIncomeValue._session.Finish()
                    ' Rethrowing sends inner failures to the outer handler, which sets _hasError
                    ' and empties the list.
                    Throw New Exception(ex.Message)
                End Try
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                If ret IsNot Nothing Then ret.Clear()
            End Try
        End With

        Return ret
    End Function

End Class
