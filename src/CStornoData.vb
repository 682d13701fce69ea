''' <summary>
''' One row of the storno table: a cancellation ticket, the ticket it cancels, the confirming
''' employee, amount, VAT and reason.
''' </summary>
<ExportInfo("stornierungsdatum", "", "")> _
Public Class CStornoData
    Inherits CDbSessionObject

    ''' <summary>
    ''' storno ticketno
    ''' </summary>
    ''' <remarks></remarks>
    Public ticketNo As String
    ''' <summary>
    ''' ticketNo for the ticket to be cancelled
    ''' </summary>
    ''' <remarks></remarks>
    Public cancelledTicketNo As String
    ''' <summary>
    ''' ticket date
    ''' </summary>
    ''' <remarks></remarks>
    Public ticketDate As Date
    ''' <summary>
    ''' cancellation date
    ''' </summary>
    ''' <remarks></remarks>
    Public cancellationDate As Date
    ''' <summary>
    ''' confirming employee
    ''' </summary>
    ''' <remarks></remarks>
    Public employeeId As Integer
    ''' <summary>
    ''' cancelsum incl. VAT, normal value of the selected ticket
    ''' </summary>
    ''' <remarks></remarks>
    Public sum As Decimal
    ''' <summary>
    ''' vat in euro, percent calculation need the sum of the selected ticket
    ''' </summary>
    ''' <remarks></remarks>
    Public vat As Decimal
    ''' <summary>
    ''' cancellation reason to save
    ''' </summary>
    ''' <remarks></remarks>
    Public reason As String
    ''' <summary>
    ''' cashboxId for IxRate-values
    ''' </summary>
    ''' <remarks></remarks>
    Public cashAccountId As Integer

    ''' <summary>
    ''' session set from outside (serializing)
    ''' </summary>
    ''' <remarks></remarks>
    Friend Shared _connectedSession As CDbSession = Nothing
    ''' <summary>
    ''' standard session of the class
    ''' </summary>
    ''' <remarks></remarks>
    Friend Shared __session As CDbSession = New CDbSession("rechnung")

    ''' <summary>
    ''' set the poiter to the active session
    ''' </summary>
    ''' <param name="sess"></param>
    ''' <remarks>needed for serializing the sessionobject
    ''' use disconnectfrom if done with the stored objects</remarks>
    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        ' While set, every CStornoData, existing ones included, reads and writes through this
        ' session instead of the default one. The setting is shared, so DisconnectFromSession must
        ' follow once done.
        _connectedSession = sess
    End Sub

    ''' <summary>
    ''' disconnect from the active session
    ''' deactivating the algo in the GetSession-Method
    ''' </summary>
    ''' <remarks>needed option for serializing the sessionobject
    ''' connect to the session first</remarks>
    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub

    ''' <summary>
    ''' return the tablename
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides ReadOnly Property tablename As String
        Get
            Return _tablename
        End Get
    End Property
    ''' <summary>
    ''' return the value of the static _session value
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides ReadOnly Property session As CDbSession

        Get
            ' Goes through the shared property, so connecting or disconnecting a session also
            ' affects objects that already exist.
            Return _session
        End Get

    End Property

    ''' <summary>
    ''' define the tablename
    ''' used in the whole class
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared ReadOnly Property _tablename As String
        Get
            Return "storno"
        End Get
    End Property

    Public Shared ReadOnly Property _session As CDbSession

        Get
            'use the connected session if there is one
            If _connectedSession IsNot Nothing Then
                Return _connectedSession
            Else
                ' The default session is created once for the class and shared by all instances.
                Return __session
            End If
        End Get

    End Property

    ''' <summary>
    ''' retrieve a list of foreignkeys as a list of CDbSessionObject.ForeignKeys
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function GetForeignKeys() As System.Collections.Generic.List(Of CDbSessionObject.ForeignKey)
        ' kassen_id refers to kasse.id, and mitarbeiter_id to mitarbeiter.id.
        Dim l As New List(Of CDbSessionObject.ForeignKey)

        'kassen_id
        l.Add(New CDbSessionObject.ForeignKey("kassen_id", "kasse", "id"))

        'mitarbeiter_id
        l.Add(New CDbSessionObject.ForeignKey("mitarbeiter_id", "mitarbeiter", "id"))

        Return l
    End Function

    ''' <summary>
    ''' empty the object
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub clear()
        ticketNo = ""
        cancelledTicketNo = ""
        ' Nothing gives Date.MinValue for dates and 0 for the numeric fields, and insert stores
        ' these values as they are.
        ticketDate = Nothing
        cancellationDate = Nothing
        employeeId = Nothing
        sum = Nothing
        vat = Nothing
        reason = ""
        cashAccountId = Nothing

    End Sub

    ''' <summary>
    ''' read from database
    ''' </summary>
    ''' <param name="sess"></param>
    ''' <remarks></remarks>
    Public Overrides Sub readData(ByRef sess As CDbSession)

        With sess
            ' Column names differ from field names: betrag is sum, mwst_satz1 is vat, bemerkung is
            ' reason.
            id = .Value("id", DbType.Int32)
            ticketNo = .Value("belegnummer", DbType.String)
            ticketDate = .Value("belegdatum", DbType.DateTime)
            cancelledTicketNo = .Value("nummerStornierterBeleg", DbType.String)
            cancellationDate = .Value("stornierungsdatum", DbType.DateTime)
            employeeId = .Value("mitarbeiter_id", DbType.Int32)
            sum = .Value("betrag", DbType.Currency)
            vat = .Value("mwst_satz1", DbType.Currency)
            reason = .Value("bemerkung", DbType.AnsiString)
            cashAccountId = .Value("kassen_id", DbType.Int32)
        End With
    End Sub

    ''' <summary>
    ''' insert a new line into the database
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub insert()
        ' Reset so the flags report only the outcome of this insert.
        hasError = False
        errMessage = ""

        With session
            Try
                ' The parameter names do not match the @param placeholders, so the AddParam calls
                ' are paired with columns by order. Keep them in step with the column list.
                .PrepareSelect( _
                    "INSERT INTO storno" + _
                    "(belegnummer, belegdatum, nummerStornierterBeleg, stornierungsdatum, " + _
                    "mitarbeiter_id, betrag, mwst_satz1, bemerkung, kassen_id) " + _
                    "VALUES " + _
                    "(@param1, @param2, @param3, @param4, @param5, @param6, @param7, @param8, @param9)" _
                )
                .AddParam("belegnummer", ticketNo, DbType.String, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("belegdatum", ticketDate, DbType.DateTime, DataRowVersion.Current, OleDb.OleDbType.Date, ParameterDirection.Input, True, 2)
                .AddParam("nummerStornierterBeleg", cancelledTicketNo, DbType.String, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("stornierungsdatum", cancellationDate, DbType.DateTime, DataRowVersion.Current, OleDb.OleDbType.Date, ParameterDirection.Input, True, 2)
                .AddParam("mitarbeiter_id", employeeId, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("betrag", sum, DbType.Currency, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("mwst_satz1", vat, DbType.Currency, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bemerkung", reason, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("kassen_id", cashAccountId, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()

                ' The new id is read before FinishSelect ends the statement.
                id = .GetId()
                .FinishSelect()

            Catch ex As Exception
                ' Errors are not rethrown; callers must check hasError and errMessage after
                ' insert.
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try

        End With

    End Sub

    ''' <summary>
    ''' get the external available values
    ''' </summary>
    ''' <param name="fieldName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function GetValue(fieldName As String) As Object

        ' Accepts both the field name and the column name. Any unknown name returns an empty
        ' string, not Nothing.
        Select Case fieldName
            Case "id"
                Return id

            Case "ticketNo", "belegnummer"
                Return ticketNo

            ' The field is cancelledTicketNo, but the accepted key is "stornoticketNo".
            Case "stornoticketNo", "nummerStornierterBeleg"
                Return cancelledTicketNo

            Case "ticketDate", "belegdatum"
                Return ticketDate

            Case "cancellationDate", "stornierungsdatum"
                Return cancellationDate

            Case "reason", "bemerkung"
                Return reason

            Case "mitarbeiter_id", "employeeId"
                Return employeeId

            Case "cashAccountId", "kassen_id"
                Return cashAccountId

            Case "sum", "betrag"
                Return sum

            Case "VAT1", "mwst1"
                Return vat

            Case "VAT2", "mwst2"
                ' Only one VAT amount is stored, so the second VAT key always returns an empty
                ' string.
                Return ""

            Case Else
                Return ""
        End Select
    End Function
End Class
