''' <summary>
''' Holds one row of the kasse table as a cash account record and moves it between its fields and
''' the database. All queries go through one session shared by every instance: ConnectToSession
''' points the class at a caller's session, and otherwise a default session created once for the
''' type is used. Both the single-record lookup and the shared list builder fill objects through
''' readData from the current result row, while insert and update write the same eight columns back.
''' Each database method first resets its error flag; on an exception it stores the message and
''' calls AbortSelect instead of FinishSelect, and nothing is rethrown. GetValue and SetValue give
''' access by name, accepting either the English field name or the column name.
''' </summary>
Public Class CCashAccountData
    Inherits CDbSessionObject

    ''' <summary>
    ''' Each field mirrors one column read in readData: name is bezeichnung, description
    ''' beschreibung, standard standardkasse, companyID company_id, skrAccount konto, accountFrame
    ''' kontenrahmen, transitSkrAccount geldtransitkonto and AES256Key the column of the same name.
    ''' </summary>
    Public name As String
    Public description As String
    Public standard As Boolean
    Public companyID As String
    Public skrAccount As String
    Public accountFrame As String
    Public transitSkrAccount As String
    Public AES256Key As String

    ' ------------------------------------------------------------------------
    ' Methods of CDbSessionObject that need to be implmeneted here 
    ' ------------------------------------------------------------------------
    Friend Shared _connectedSession As CDbSession = Nothing
    ''' <summary>
    ''' Used whenever no session is connected; created once for the type and shared by all
    ''' instances.
    ''' </summary>
    Friend Shared __session As CDbSession = New CDbSession("rechnung")

    ''' <summary>
    ''' All later database work of the class uses sess until DisconnectFromSession is called,
    ''' because session and _session read this field again on each access.
    ''' </summary>
    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub

    ''' <summary>
    ''' Later calls fall back to the default session; the connected session itself is only dropped,
    ''' not closed here.
    ''' </summary>
    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub

    ''' <summary>
    ''' Resolved on each access, with the connected session taking precedence over the default one.
    ''' Shared methods such as retrieveList and existsAny use this directly because they have no
    ''' instance.
    ''' </summary>
    Public Shared ReadOnly Property _session() As CDbSession
        Get
            If (Not _connectedSession Is Nothing) Then
                Return _connectedSession
            Else
                Return __session
            End If
        End Get
    End Property

    ''' <summary>
    ''' Instance view of the same shared resolution, used by retrieveByUID, insert and update.
    ''' </summary>
    Protected Overrides ReadOnly Property session() As CDbSession
        Get
            Return _session
        End Get
    End Property

    ' ##############################################################################
    ' ##############################################################################
    ' ##############################################################################
    Protected Overrides ReadOnly Property tablename() As String
        Get
            Return _tablename
        End Get
    End Property

    ''' <summary>
    ''' Shared so that retrieveList and existsAny can build their SQL without an instance; the
    ''' instance property tablename returns the same value.
    ''' </summary>
    Protected Shared ReadOnly Property _tablename() As String
        Get
            Return "kasse"
        End Get
    End Property

    ' ##############################################################################
    ' ##############################################################################
    ' ##############################################################################
    Public Overrides Sub clear()
        ' Resets the descriptive fields but leaves id, transitSkrAccount and AES256Key as they
        ' are. That is why the not-found branch of retrieveByUID blanks those two itself.
        name = ""
        description = ""
        standard = False
        companyID = ""
        skrAccount = ""
        accountFrame = ""
    End Sub

    ' ##############################################################################
    ' ##############################################################################
    ' ##############################################################################
    Public Overrides Sub readData(ByRef sess As CDbSession)
        ' Copies the current row of sess into every field, id included, so the caller must already
        ' have called Read and got True. The session comes in as a parameter, which lets
        ' retrieveList fill new objects from the shared session it is reading.
        With sess
            id = .Value("id", DbType.Int32)
            name = .Value("bezeichnung", DbType.AnsiString)
            description = .Value("beschreibung", DbType.AnsiString)
            standard = .Value("standardkasse", DbType.Boolean)
            companyID = .Value("company_id", DbType.AnsiString)
            skrAccount = .Value("konto", DbType.AnsiString)
            accountFrame = .Value("kontenrahmen", DbType.AnsiString)
            transitSkrAccount = .Value("geldtransitkonto", DbType.AnsiString)
            AES256Key = .Value("AES256Key", DbType.AnsiString)
        End With
    End Sub

    ' ------------------------------------------------------------------------
    ' Constructur for Class_cash_account
    ' ------------------------------------------------------------------------

    ' ##############################################################################
    ' ##############################################################################
    ' ##############################################################################
    Public Sub New()
        ' Produces a blank record without touching the database.
        clear()
    End Sub

    ' ##############################################################################
    ' ##############################################################################
    ' ##############################################################################
    Public Sub New(ByVal _id As Integer)
        ' clear runs first so fields not set by the load start blank. id is then assigned before
        ' the inherited retrieve is called, since this class does not override retrieve.
        clear()
        id = _id
        retrieve()
    End Sub

    ' ------------------------------------------------------------------------
    ' consructure with unique identifier
    ' ------------------------------------------------------------------------

    ' ##############################################################################
    ' ##############################################################################
    ' ##############################################################################
    Public Sub New(ByVal companyUID As String)
        clear()
        ' Looks the record up by company_id rather than by id; if nothing matches, id becomes 0
        ' and the fields are blank.
        retrieveByUID(companyUID)
    End Sub

    ' ------------------------------------------------------------------------
    ' Methods for retrieving data
    ' ------------------------------------------------------------------------

    ' ##############################################################################
    ' ##############################################################################
    ' ##############################################################################
    Sub retrieveByUID(ByVal uid As String)
        ' Reset at the start so an earlier failure does not linger after a successful lookup.
        hasError = False

        With session
            Try
                ' Only the first matching row is read; further rows with the same company_id are
                ' ignored.
                .PrepareSelect("SELECT * FROM " & tablename & " WHERE (company_id= @param)")
                .AddParam("company_id", uid, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .ExecuteSelect()
                ' True when at least one row matched; readData then takes id and every column from
                ' it.
                If (.Read()) Then
                    clear()
                    readData(session)
                Else
                    ' An id of 0 signals that no account exists for uid.
                    id = 0
                    clear()
                    ' clear leaves these two untouched, so they are blanked here to avoid keeping
                    ' values from a record loaded earlier.
                    transitSkrAccount = ""
                    AES256Key = ""
                End If
                .FinishSelect()
            Catch ex As Exception
                ' The exception is swallowed, so callers must check hasError and errMessage to
                ' tell a failure from a not-found result.
                hasError = True
                errMessage = ex.Message
                .AbortSelect()
            End Try
        End With
    End Sub

    ' ------------------------------------------------------------------------
    ' Methods for storing data
    ' ------------------------------------------------------------------------
    ' ##############################################################################
    ' ##############################################################################
    ' ##############################################################################
    Public Sub insert()
        hasError = False
        With session
            Try
                ' The AddParam calls below follow the same order as the column list and the @p1 to
                ' @p8 placeholders; keep both in step when adding or removing a column.
                .PrepareSelect("INSERT INTO kasse (bezeichnung,beschreibung,standardkasse,konto,company_id,kontenrahmen,geldtransitkonto,AES256Key) VALUES (@p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8)")
                .AddParam("bezeichnung", Me.name, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("beschreibung", Me.description, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("standardkasse", Me.standard, DbType.Boolean, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("konto", Me.skrAccount, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("company_id", Me.companyID, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("kontenrahmen", Me.accountFrame, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("geldtransitkonto", Me.transitSkrAccount, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("AES256Key", Me.AES256Key, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .ExecuteSelect()
                ' The new key is taken from the session after execution and before FinishSelect,
                ' so a later update can address this row by id.
                id = .GetId
                .FinishSelect()
            Catch ex As Exception
                hasError = True
                errMessage = ex.Message
                .AbortSelect()
            End Try
        End With
    End Sub

    ' ##############################################################################
    ' ##############################################################################
    ' ##############################################################################
    Public Sub update()
        hasError = False
        With session
            Try
                ' Writes all eight columns of the row whose id equals this object's id, so id must
                ' already come from a load or an insert.
                .PrepareSelect("UPDATE kasse SET bezeichnung=@p1, beschreibung=@p2, standardkasse=@p3, konto=@p4, company_id=@p5, kontenrahmen=@p6, geldtransitkonto=@p7, AES256Key=@p8 WHERE id=@p100")
                .AddParam("bezeichnung", Me.name, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("beschreibung", Me.description, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("standardkasse", Me.standard, DbType.Boolean, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("konto", Me.skrAccount, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("company_id", Me.companyID, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("kontenrahmen", Me.accountFrame, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("geldtransitkonto", Me.transitSkrAccount, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("AES256Key", Me.AES256Key, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                ' Added last because the WHERE placeholder follows the eight SET placeholders.
                .AddParam("id", Me.id, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .ExecuteSelect()
                .FinishSelect()
            Catch ex As Exception
                hasError = True
                errMessage = ex.Message
                .AbortSelect()
            End Try
        End With
    End Sub

    ' ------------------------------------------------------------------------
    ' public methods for retrieving the list of all cash accounts in the database
    ' ------------------------------------------------------------------------

    ' ##############################################################################
    ' ##############################################################################
    ' ##############################################################################
    Public Shared Function retrieveList(Optional ByVal orderByField As String = "") As List(Of CDbSessionObject)
        ' Stays Nothing if ExecuteSelect reports False, so callers must handle a Nothing result as
        ' well as an empty list.
        Dim ret As List(Of CDbSessionObject) = Nothing
        ' This is the shared error flag, and _errMessage below is the shared message; both are
        ' separate from the instance hasError and errMessage.
        _hasError = False
        With _session
            Dim h As CCashAccountData = Nothing
            Try
                ' orderByField is appended as given, so "bezeichnung" yields SELECT * FROM kasse
                ' ORDER BY bezeichnung, and an empty string leaves the rows unordered.
                .PrepareSelect("SELECT * FROM " & _tablename & IIf(orderByField <> "", " ORDER BY " & orderByField, ""))
                If (.ExecuteSelect) Then
                    ret = New List(Of CDbSessionObject)

                    While (.Read)
                        ' A fresh object per row, built with the parameterless constructor so no
                        ' extra query runs, then filled from the current row of the shared
                        ' session.
                        h = New CCashAccountData()
                        h.readData(_session)
                        ret.Add(h)
                    End While
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                ' Any list partly filled before the exception is emptied, so the caller gets
                ' Nothing or an empty list rather than part of the data.
                If (Not ret Is Nothing) Then ret.Clear()
            End Try
        End With
        Return (ret)
    End Function

    ' ##############################################################################
    ' ##############################################################################
    ' ##############################################################################
    Public Shared Function existsAny() As Boolean
        Dim ret As Boolean = False
        With _session
            Try
                ' ret follows only the return value of ExecuteSelect, and no row is read. An
                ' exception yields False and leaves the error flags untouched.
                .PrepareSelect("SELECT id FROM " & _tablename)
                If (.ExecuteSelect) Then ret = True
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
            End Try
        End With
        Return (ret)
    End Function

    ' ##############################################################################
    ' ##############################################################################
    ' ##############################################################################
    Public Overrides Function GetValue(ByVal fieldName As String) As Object
        ' Accepts either the English field name or the column name. Any other name, company_id and
        ' companyID included, returns an empty string rather than Nothing.
        Select Case fieldName
            Case "id"
                Return (Me.id)
            Case "name", "bezeichnung"
                Return (Me.name)
            Case "description", "beschreibung"
                Return (Me.description)
            Case "standard", "standardkasse"
                Return (Me.standard)
            Case "skrAccount", "konto"
                Return (Me.skrAccount)
            Case "accountFrame", "kontenrahmen"
                Return (Me.accountFrame)
            Case "transitSkrAccount", "geldtransitkonto"
                Return (Me.transitSkrAccount)
            Case "key", "AES256Key"
                Return Me.AES256Key
        End Select
        Return ("")
    End Function

    ' ##############################################################################
    ' ##############################################################################
    ' ##############################################################################
    Public Overrides Sub SetValue(ByVal fieldName As String, ByVal value As Object, Optional ByVal onlyCheck As Boolean = False)
        ' Uses the same aliases as GetValue, and value is converted implicitly on assignment, so a
        ' value that does not fit the field's type throws. id and companyID have no case here, and
        ' unknown names are ignored.
        Select Case fieldName
            Case "name", "bezeichnung"
                Me.name = value
            Case "description", "beschreibung"
                Me.description = value
            Case "standard", "standardkasse"
                Me.standard = value
            Case "skrAccount", "konto"
                skrAccount = value
            Case "accountFrame", "kontenrahmen"
                Me.accountFrame = value
            Case "transitSkrAccount", "geldtransitkonto"
                Me.transitSkrAccount = value
            Case "key", "AES256Key"
                Me.AES256Key = value
        End Select
    End Sub

End Class
