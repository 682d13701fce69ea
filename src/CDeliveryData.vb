' Maps one row of the lieferung table to fields, and stores, updates and loads it through a
' CDbSession. Instance calls use the shared connected session when ConnectToSession has set one,
' and otherwise the shared default session; the shared retrieveList always reads through the
' default one. insert, update and retrieveList catch all errors, abort the statement and record
' the error flag and message instead of throwing.
Imports System.Data.OleDb
Public Class CDeliveryData
    Inherits CDbSessionObject

    Public saveDate As Date
    ''' <summary>
    ''' orderDate and deliveryDate are Object, so they hold whatever readData receives from the
    ''' session, without conversion.
    ''' </summary>
    Public orderDate As Object
    Public orderId As Integer
    Public deliveryDate As Object
    Public staffId As Integer
    Public distributorId As Integer
    Public deliveryOk As Boolean
    Public receiptNo As String

    ''' <summary>
    ''' Shared by every instance: once set, it redirects insert and update for all objects until
    ''' DisconnectFromSession clears it.
    ''' </summary>
    Friend Shared _connectedSession As CDbSession = Nothing
    Friend Shared _session As CDbSession = New CDbSession("artikel")
    ''' <summary>
    ''' Only the reference is stored; ByRef does not change how it is used.
    ''' </summary>
    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub

    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub

    Protected Overrides ReadOnly Property tablename As String
        Get
            Return "lieferung"

        End Get
    End Property
    Protected Overrides ReadOnly Property session() As CDbSession
        Get
            If _connectedSession IsNot Nothing Then
                Return _connectedSession
            End If
            Return _session
        End Get
    End Property

    Public Sub New()
        clear()
    End Sub
    ''' <summary>
    ''' Resets all fields, then loads the row with this id through the base class's retrieve.
    ''' </summary>
    Public Sub New(_id As Integer)
        clear()
        id = _id
        retrieve()
    End Sub

    ''' <summary>
    ''' Returns to an empty record: id 0, no dates, empty receipt number, and a cleared error state.
    ''' </summary>
    Public Overrides Sub clear()
        id = 0

        saveDate = Nothing
        orderDate = Nothing
        orderId = 0
        deliveryDate = Nothing
        staffId = 0
        distributorId = 0
        deliveryOk = False
        receiptNo = ""


        hasError = False
        errMessage = ""
    End Sub

    ''' <summary>
    ''' Writes the fields as a new row and takes the generated key from sess.GetId into id. saveDate
    ''' is overwritten with GlobalCache.Today before binding, so the stored date never comes from
    ''' the caller.
    ''' </summary>
    Public Sub insert()

        hasError = False

        Dim sess As CDbSession = session
        Try
            ' The INSERT runs through the session's select prepare and execute calls; the eight
            ' values are added in the same order as @p1 to @p8.
            sess.PrepareSelect(
           "INSERT INTO lieferung " & _
           "(speicherdatum, bestelldatum, bestell_id, mitarbeiter, lieferant,lieferdatum,lieferung_ok,lieferschein_no) " & _
           "VALUES (@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8) "
           )

            saveDate = GlobalCache.Today()
            sess.AddParam("speicherdatum", dnull(saveDate), DbType.DateTime, DataRowVersion.Current, OleDb.OleDbType.Date, ParameterDirection.Input, True, 2)
            ' CDate of Nothing yields the default Date value, so an unset orderDate reaches dnull
            ' as that date; deliveryDate below is handled the same way.
            sess.AddParam("bestelldatum", dnull(CDate(orderDate)), DbType.Date, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("bestell_id", orderId, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("mitarbeiter", staffId, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("lieferant", distributorId, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("lieferdatum", dnull(CDate(deliveryDate)), DbType.Date, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("lieferung_ok", deliveryOk, DbType.Boolean, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("lieferschein_no", receiptNo, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)

            sess.ExecuteSelect()
            id = sess.GetId()
            sess.FinishSelect()
        Catch ex As Exception
            sess.AbortSelect()
            hasError = True
            errMessage = ex.Message
        End Try
        sess = Nothing
    End Sub

    ''' <summary>
    ''' Reads the current row of sess into the fields. saveDate, deliveryOk and receiptNo are
    ''' converted explicitly, the integer columns implicitly, and the two Object dates are kept
    ''' exactly as returned.
    ''' </summary>
    Public Overrides Sub readData(ByRef sess As CDbSession)

        With sess
            id = CInt(.Value("id", DbType.Int32))

            saveDate = CDate(.Value("speicherdatum", DbType.Date))
            orderDate = .Value("bestelldatum", DbType.Date)
            orderId = .Value("bestell_id", DbType.Int32)
            staffId = .Value("mitarbeiter", DbType.Int32)
            distributorId = .Value("lieferant", DbType.Int32)
            deliveryDate = .Value("lieferdatum", DbType.Date)
            deliveryOk = CBool(.Value("lieferung_ok", DbType.Boolean))
            receiptNo = CStr(.Value("lieferschein_no", DbType.AnsiString))


        End With
    End Sub


    ''' <summary>
    ''' Rewrites every column of the row with this id. Passing newSaveDate as False keeps the
    ''' saveDate read earlier instead of today's date.
    ''' </summary>
    Public Sub update(Optional newSaveDate As Boolean = True)

        hasError = False

        Dim sess As CDbSession = session
        Try
            sess.PrepareSelect(
                 "UPDATE lieferung SET " & _
                 "speicherdatum=@p1," & _
                 "bestelldatum=@p2," & _
                 "bestell_id=@p3," & _
                 "mitarbeiter=@p4," & _
                 "lieferant=@p5," & _
                 "lieferdatum=@p6," & _
                 "lieferung_ok=@p7," & _
                 "lieferschein_no=@p8 " & _
                 "WHERE id=@p20"
                 )

            If newSaveDate Then
                saveDate = GlobalCache.Today()
            End If
            sess.AddParam("speicherdatum", dnull(saveDate), DbType.Date, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("bestelldatum", dnull(CDate(orderDate)), DbType.Date, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("bestell_id", orderId, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("mitarbeiter", staffId, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("lieferant", distributorId, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("lieferdatum", dnull(CDate(deliveryDate)), DbType.Date, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("lieferung_ok", deliveryOk, DbType.Boolean, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
            sess.AddParam("lieferschein_no", receiptNo, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)

            ' Added last because it fills the final placeholder @p20. Values are matched by the
            ' order they are added, since the names passed here differ from the @p placeholders.
            sess.AddParam("id", id, DbType.Int32, DataRowVersion.Original, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)

            sess.ExecuteSelect()
            sess.FinishSelect()
        Catch ex As Exception
            sess.AbortSelect()
            hasError = True
            errMessage = ex.Message
        End Try
        sess = Nothing
    End Sub

    ''' <summary>
    ''' Reads all rows of lieferung, optionally ordered by orderByField as raw SQL. It uses the
    ''' shared default session even when a connected session is set, and reports errors through the
    ''' shared _hasError and _errMessage. Returns Nothing if ExecuteSelect reports False, and an
    ''' emptied list after an exception.
    ''' </summary>
    Public Shared Function retrieveList(Optional orderByField As String = "") As List(Of CDeliveryData)
        Dim rv As List(Of CDeliveryData) = Nothing
        _hasError = False

        Dim sess As CDbSession = _session
        Dim obj As CDeliveryData = Nothing
        Try
            sess.PrepareSelect("SELECT * FROM lieferung" + IIf(orderByField <> "", " ORDER BY " + orderByField, ""))

            If sess.ExecuteSelect() Then
                rv = New List(Of CDeliveryData)
                Do While sess.Read()
                    obj = New CDeliveryData
                    obj.readData(_session)
                    rv.Add(obj)

                Loop
            End If
            sess.FinishSelect()
        Catch ex As Exception
            sess.AbortSelect()
            _hasError = True
            _errMessage = ex.Message
            If rv IsNot Nothing Then
                rv.Clear()
            End If
        End Try
        sess = Nothing
        Return rv
    End Function

End Class
