' Maps serial-number rows onto CSerialNumbers objects through a CDbSession, and declares
' CBaseReceiptIO as a plain holder of receipt values. Each row is tied to a cashId and carries a
' validity window, a serial and a public key. insert and retrieveByCashId go through the session
' property, which prefers a session set by ConnectToSession and otherwise falls back to the shared
' default session. The shared retrieve functions use the default session directly and report
' failure through _hasError and _errMessage instead of throwing. Every query runs PrepareSelect,
' AddParam and ExecuteSelect, then Read and readData per row, and ends in FinishSelect, or in
' AbortSelect when an exception is caught.
Option Explicit On
Imports SalonPilotPluginInterface
Imports System.Data.OleDb
Imports System.Text.RegularExpressions

Public Class CSerialNumbers
	Inherits CDbSessionObject

	Public validFrom, validUntil As Date
	Public serial, publicKey As String
    Public cashId As Integer    '' 18.02.2015

    ''' <summary>
    ''' Because both fields are shared, a session set here replaces the default one for every
    ''' instance until DisconnectFromSession clears it.
    ''' </summary>
    Friend Shared _connectedSession As calrodex.CDbSession = Nothing
    Friend Shared _session As CDbSession = New CDbSession("rechnung")

    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub

    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub

	Protected Overrides ReadOnly Property tablename As String
		Get
			Return "CSerialNumbers"
		End Get
	End Property

    Protected Overrides ReadOnly Property session As CDbSession
        Get
            If _connectedSession IsNot Nothing Then
                Return _connectedSession
            Else
                Return _session
            End If
        End Get
    End Property

	Public Sub New()
		clear()
	End Sub

	''' <summary>
	''' clear must run before the id is set, because clear resets id to 0 and would otherwise wipe
	''' the value that retrieve is meant to load.
	''' </summary>
	Public Sub New(_id As Integer)
		clear()
		id = _id
		retrieve()
	End Sub

	Public Overrides Sub clear()
		id = 0
        cashId = 0
        validFrom = Nothing
		validUntil = Nothing
		serial = ""
		publicKey = ""
	End Sub

	Public Overrides Sub SetValue(fieldName As String, value As Object, Optional onlyCheck As Boolean = False)
		Select Case fieldName
            ' A Nothing value becomes 0 through If, and Val turns whatever remains into a number;
            ' the other fields take the value as given and rely on implicit conversion.
            Case "id" : id = Val(If(value, 0))
            Case "cashId" : cashId = value
            Case "validFrom" : validFrom = value
			Case "validUntil" : validUntil = value
			Case "serial" : serial = value
			Case "publicKey" : publicKey = value
		End Select
	End Sub

	Public Overrides Function GetValue(ByVal fieldName As String) As Object
		Select Case fieldName
            Case "id" : Return id
            Case "cashId" : Return cashId
            Case "validFrom" : Return validFrom
            Case "validUntil" : Return validUntil
			Case "serial" : Return serial
			Case "publicKey" : Return publicKey
		End Select
		' Unknown field names give Nothing.
		Return Nothing
	End Function

	Public Sub insert()
		' The flag is reset first, so after the call it reflects only this insert.
		hasError = False
		With session
			Try
				.Begin()
                ' The parameters are added in the same order as the placeholders @p1 to @p5 and
                ' the column list, from cashId first to serial last.
                .PrepareSelect("INSERT INTO SerialNumbers (cashId, validFrom, validUntil, publicKey, serial) VALUES (@p1, @p2, @p3, @p4, @p5)")
                .AddParam("cashId", cashId, DbType.Int32, DataRowVersion.Current)
				.AddParam("validFrom", validFrom, DbType.DateTime, DataRowVersion.Current)
				.AddParam("validUntil", validUntil, DbType.DateTime, DataRowVersion.Current)
				.AddParam("publicKey", publicKey, DbType.AnsiString, DataRowVersion.Current)
				.AddParam("serial", serial, DbType.AnsiString, DataRowVersion.Current)
                .ExecuteSelect()
				.FinishSelect()
			Catch ex As Exception
				errMessage = ex.Message
				hasError = True
				.AbortSelect()
			Finally
				' Finish runs even when the insert fails, so the Begin above is always matched.
				.Finish()
			End Try
		End With
	End Sub

	''' <summary>
	''' Copies the current row of sess into the fields, so it is only meaningful after a successful
	''' Read on that session.
	''' </summary>
	Public Overrides Sub readData(ByRef sess As CDbSession)
		With sess
            id = .Value("id", DbType.Int32)
            cashId = .Value("cashId", DbType.Int32)
            validFrom = .Value("validFrom", DbType.DateTime)
			validUntil = .Value("validUntil", DbType.DateTime)
			serial = .Value("serial", DbType.AnsiString)
			publicKey = .Value("publicKey", DbType.AnsiString)
		End With
	End Sub

    Public Sub retrieveByCashId(_cashId As Integer)
        hasError = False

        With session
            Try
                .PrepareSelect("SELECT * FROM " & tablename & " WHERE (cashId = @param)")
                .AddParam("cashId", _cashId, DbType.Int32, DataRowVersion.Current)
                .ExecuteSelect()
                ' Only the first matching row is loaded; with no match the object stays cleared,
                ' so id 0 marks that nothing was found.
                If .Read() Then
                    clear()
                    readData(session)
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

    ''' <summary>
    ''' Returns Nothing when no row matches, when the check below discards the row, or when an error
    ''' occurs; only in the error case is _hasError True.
    ''' </summary>
    Public Shared Function retrieveByDate(cashId As Integer, lookupDate As Date) As CSerialNumbers
        Dim obj As CSerialNumbers = Nothing

        _hasError = False

        With _session
            Try
                ' This matches rows whose validFrom is at or before lookupDate, and with no ORDER
                ' BY the database decides which matching row is read first.
                .PrepareSelect("SELECT * FROM SerialNumbers WHERE cashId = @p1 And (validFrom <= @p2)")
                .AddParam("cashId", cashId, DbType.Int32, DataRowVersion.Current)
                .AddParam("validFrom", lookupDate, DbType.DateTime, DataRowVersion.Current)
                If .ExecuteSelect() Then
                    If .Read Then
                        obj = New CSerialNumbers()
                        obj.readData(_session)

                        If Not IsNothing(obj.validUntil) AndAlso obj.validUntil >= obj.validFrom Then
                            obj = Nothing
                        End If
                    End If
                End If
				.FinishSelect()
			Catch ex As Exception
                _hasError = True
                _errMessage = ex.Message
                .AbortSelect()
            End Try
        End With

        Return obj
    End Function

    ''' <summary>
    ''' Example: if the rows for cash 4 have ids 3, 7 and 12, MAX gives 12 and the result is loaded
    ''' through the id constructor; a result of 0 makes the function return Nothing.
    ''' </summary>
    Public Shared Function retrieveLastest(_cashId As Integer) As CSerialNumbers
        Dim lastSerialNumber As CSerialNumbers = Nothing
        _hasError = False

        Dim serialId As Integer

        With _session
            Try
                .Begin()
                .PrepareSelect("SELECT MAX(id) AS Expr FROM(SerialNumbers) WHERE (cashId = @param)")
                .AddParam("cashId", _cashId, DbType.Int32, DataRowVersion.Current)
                If (.ExecuteSelect()) Then
                    If .Read Then
                        serialId = CInt(.Value("Expr"))
                    End If
                End If
                .FinishSelect()

                If serialId > 0 Then
                    ' This second load happens while the Begin above is still open on the default
                    ' session.
                    lastSerialNumber = New CSerialNumbers(serialId)
                End If
                .Finish()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
            End Try
        End With

        Return lastSerialNumber
    End Function

    Public Shared Function retrieveList(Optional orderByField As String = "") As List(Of CDbSessionObject)
        Dim list As New List(Of CDbSessionObject)
        _hasError = False

        ' Only letters, digits, underscores, whitespace, commas and dots pass, since the value is
        ' pasted into the SQL text. For example, "validFrom DESC, id" is kept, while "id; x" is
        ' dropped and the query runs without ORDER BY.
        If orderByField <> "" AndAlso Not Regex.IsMatch(orderByField, "^[\w\s,.]+$") Then
            orderByField = ""
        End If

        With _session
            Dim o As CSerialNumbers = Nothing
            Try
                .Begin()
                .PrepareSelect("SELECT * FROM SerialNumbers" & IIf(orderByField <> "", " ORDER BY " & orderByField, ""))
                If .ExecuteSelect() Then
                    Do While .Read
                        o = New CSerialNumbers()
                        o.readData(_session)
                        list.Add(o)
                    Loop
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                ' Rows read before the failure are discarded. An empty list with _hasError True
                ' therefore means an error, and an empty list with it False means there were no
                ' rows.
                If list IsNot Nothing Then
                    list.Clear()
                End If
            End Try
        End With

        Return list
    End Function

End Class

''' <summary>
''' Holds receipt values as public fields only. Without a constructor, numbers start at zero,
''' strings at Nothing, dates at the default Date and cashKind at its zero value.
''' </summary>
Public Class CBaseReceiptIO
    '---------------------------------------------------------------------
    Public incomeId, expenseId As Integer
    Public receiptNumber As String
    Public receiptNumberCancelled As String
    Public receiptDate As Date
    Public incomeOutputFlag As String

    Public total As Decimal
    Public runningTurnover As Decimal
    Public sumCash As Decimal
    Public sumNonCash As Decimal
    Public transactionNumber As Decimal
    Public signatureCount As Decimal
    Public signatureValue As String
    Public transactionLogTime As Date
    '---------------------------------------------------------------------
    Public cashKind As CIncomeValue.ECashKindConst
    '---------------------------------------------------------------------

End Class
