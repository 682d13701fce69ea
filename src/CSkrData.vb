Imports System.Data.OleDb

''' <summary>
''' One account of a chart of accounts (SKR), one row of table skr. The register's copy lives in "rechnung";
''' the master data (CSkrMasterdata) in "system". An account is identified by its number and account frame.
''' </summary>
Public Class CSkrData
    Inherits CDbSessionObject

    ''' <summary>
    ''' The fields hold the columns of one skr row: account is konto, accountName kontoname,
    ''' description beschreibung, accountType kontentyp, accountGroup kontengruppe, vat vat, income
    ''' einnahme, accountFrame kontenrahmen, chosen auswahl and accountFunction funktion; readData,
    ''' AssignFromMasterdata and AddFieldParams all use this mapping.
    ''' </summary>
    Public account As String
    Public accountName As String
    Public description As String
    Public accountType As Integer
    Public accountGroup As Integer
    Public vat As Decimal
    Public income As Boolean
    ''' <summary>
    ''' Together with account, this field forms the identity that the lookup constructor and
    ''' UpdateFromMasterdata use; the key in UpdateFromMasterdata is frame and number joined by "|".
    ''' </summary>
    Public accountFrame As String
    Public chosen As Boolean
    ''' <summary>
    ''' The ESkrFunction the account serves; 0 (none) for most accounts.
    ''' </summary>
    Public accountFunction As Integer

    ''' <summary>
    ''' When this session is set, it replaces the default "rechnung" session for every instance
    ''' through the session property. The shared functions below use _session directly, so they are
    ''' not affected by it.
    ''' </summary>
    Friend Shared _connectedSession As CDbSession = Nothing
    Friend Shared _session As CDbSession = New CDbSession("rechnung")

    ''' <summary>
    ''' The session stays connected until DisconnectFromSession is called, and it applies to all
    ''' instances at once.
    ''' </summary>
    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub

    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub

    Protected Overrides ReadOnly Property session() As CDbSession
        Get
            If _connectedSession IsNot Nothing Then Return _connectedSession
            Return _session
        End Get
    End Property

    Protected Overrides ReadOnly Property tablename() As String
        Get
            Return "skr"
        End Get
    End Property

    Public Sub New()
        clear()
    End Sub

    ''' <summary>
    ''' Loads the account of that number in that frame; hasError is set when there is none.
    ''' </summary>
    Public Sub New(ByVal _account As String, ByVal _accountFrame As String)
        ' clear resets hasError and errMessage, so only the outcome of this lookup is reported.
        clear()
        With session
            Try
                .PrepareSelect("SELECT * FROM skr WHERE konto=@p1 AND kontenrahmen=@p2")
                ' The AddParam calls follow the order of @p1 and @p2.
                .AddParam("konto", _account, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("kontenrahmen", _accountFrame, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                ' Only the first matching row is read; a second row with the same number and frame
                ' is ignored.
                If .ExecuteSelect() AndAlso .Read() Then
                    readData(session)
                Else
                    hasError = True
                    errMessage = String.Format("Konto {0} ({1}) nicht gefunden", _account, _accountFrame)
                End If
                ' FinishSelect closes the select on both the found and the not-found path. The
                ' Catch calls AbortSelect instead.
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Resets every field, including the error state. An object built by New() therefore has id 0
    ''' and no error.
    ''' </summary>
    Public Overrides Sub clear()
        id = 0
        account = ""
        accountName = ""
        description = ""
        accountType = 0
        accountGroup = 0
        vat = 0
        income = False
        accountFrame = ""
        chosen = False
        accountFunction = 0
        hasError = False
        errMessage = ""
    End Sub

    ''' <summary>
    ''' The session must already be positioned on a row by Read; each column is read with the DbType
    ''' that matches its field.
    ''' </summary>
    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            id = .Value("id", DbType.Int32)
            account = .Value("konto", DbType.AnsiString)
            accountName = .Value("kontoname", DbType.AnsiString)
            description = .Value("beschreibung", DbType.AnsiString)
            accountType = .Value("kontentyp", DbType.Int32)
            accountGroup = .Value("kontengruppe", DbType.Int32)
            vat = .Value("vat", DbType.Double)
            income = .Value("einnahme", DbType.Boolean)
            accountFrame = .Value("kontenrahmen", DbType.AnsiString)
            chosen = .Value("auswahl", DbType.Boolean)
            accountFunction = .Value("funktion", DbType.Int32)
        End With
    End Sub

    ''' <summary>
    ''' Takes the fields from a row of the skr table (the grid of the settings).
    ''' </summary>
    Public Sub AssignFromMasterdata(ByVal row As DataRow)
        clear()
        ' get_ gives Nothing for a column the row's table lacks or for a DBNull value, and If(x,
        ' default) replaces Nothing. For example, a grid row without a "funktion" column leaves
        ' accountFunction at 0.
        Dim get_ = Function(col As String) If(row.Table.Columns.Contains(col) AndAlso Not IsDBNull(row(col)), row(col), Nothing)
        id = If(get_("id"), 0)
        account = If(get_("konto"), "")
        accountName = If(get_("kontoname"), "")
        description = If(get_("beschreibung"), "")
        accountType = If(get_("kontentyp"), 0)
        accountGroup = If(get_("kontengruppe"), 0)
        vat = If(get_("vat"), 0)
        income = If(get_("einnahme"), False)
        accountFrame = If(get_("kontenrahmen"), "")
        chosen = If(get_("auswahl"), False)
        accountFunction = If(get_("funktion"), 0)
    End Sub

    Private Sub AddFieldParams(ByVal sess As CDbSession)
        With sess
            .AddParam("konto", account, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            .AddParam("kontoname", accountName, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            .AddParam("beschreibung", description, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            .AddParam("kontentyp", accountType, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            .AddParam("kontengruppe", accountGroup, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            ' vat is passed as a Double to match DbType.Double.
            .AddParam("vat", CDbl(vat), DbType.Double, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            .AddParam("einnahme", income, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            .AddParam("kontenrahmen", accountFrame, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            .AddParam("auswahl", chosen, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
            .AddParam("funktion", accountFunction, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
        End With
    End Sub

    Public Sub insert()
        hasError = False
        With session
            Try
                .PrepareSelect("INSERT INTO skr (konto, kontoname, beschreibung, kontentyp, kontengruppe, vat, einnahme, kontenrahmen, auswahl, funktion) VALUES (@p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10)")
                AddFieldParams(session)
                .ExecuteSelect()
                ' After the insert, id takes the value from GetId, so a later update call
                ' addresses this row.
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
    ''' The row is found by id alone. id must come from readData, AssignFromMasterdata or insert;
    ''' for a cleared object it is 0.
    ''' </summary>
    Public Sub update()
        hasError = False
        With session
            Try
                .PrepareSelect("UPDATE skr SET konto=@p1, kontoname=@p2, beschreibung=@p3, kontentyp=@p4, kontengruppe=@p5, vat=@p6, einnahme=@p7, kontenrahmen=@p8, auswahl=@p9, funktion=@p10 WHERE id=@p11")
                AddFieldParams(session)
                .AddParam("id", id, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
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
    ''' The accounts of one frame, ordered by number; Nothing when the select does not run.
    ''' </summary>
    Public Shared Function retrieveList(ByVal _accountFrame As String) As List(Of CSkrData)
        ' l stays Nothing when ExecuteSelect reports failure, and it becomes an empty list when
        ' the frame has no rows.
        Dim l As List(Of CSkrData) = Nothing
        ' The shared _hasError and _errMessage report the outcome of the shared functions,
        ' separately from an instance's hasError.
        _hasError = False
        With _session
            Try
                .PrepareSelect("SELECT * FROM skr WHERE kontenrahmen=@p1 ORDER BY konto")
                .AddParam("kontenrahmen", _accountFrame, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect() Then
                    l = New List(Of CSkrData)
                    While .Read()
                        Dim sk As New CSkrData
                        sk.readData(_session)
                        l.Add(sk)
                    End While
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                ' If the exception occurs after rows were read (say 3), the list is emptied but
                ' still returned. The caller then gets an empty list with _hasError set, not
                ' Nothing.
                If l IsNot Nothing Then l.Clear()
            End Try
        End With
        Return l
    End Function

    ''' <summary>
    ''' The account of the frame that serves the function; Nothing when there is none.
    ''' </summary>
    Public Shared Function retrieveByFunction(ByVal _accountFrame As String, ByVal _function As ESkrFunction) As CSkrData
        ' result stays Nothing when no row matches or the select fails; only the first matching
        ' row is used.
        Dim result As CSkrData = Nothing
        _hasError = False
        With _session
            Try
                .PrepareSelect("SELECT * FROM skr WHERE kontenrahmen=@p1 AND funktion=@p2")
                .AddParam("kontenrahmen", _accountFrame, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                ' The enum is passed as its Integer value, the form stored in funktion.
                .AddParam("funktion", CInt(_function), DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect() AndAlso .Read() Then
                    result = New CSkrData
                    result.readData(_session)
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
            End Try
        End With
        Return result
    End Function

    ''' <summary>
    ''' The number of the account serving the function in the current cash account's frame; "" when none.
    ''' </summary>
    Public Shared Function FunctionalAccount(ByVal _function As ESkrFunction) As String
        Dim sk As CSkrData = retrieveByFunction(CAccountFrames.CurrentAccountFrame, _function)
        ' "" covers both no matching account and a failed lookup, because retrieveByFunction
        ' returns Nothing in both cases.
        If sk Is Nothing Then Return ""
        Return sk.account
    End Function

    ''' <summary>
    ''' Seeds the register's chart of accounts from the master data when it is still empty (first start).
    ''' </summary>
    Public Shared Sub CopyFromMasterdata()
        ' Seeding happens only while skr has zero rows. Once any row exists, new master accounts
        ' arrive only through an explicit UpdateFromMasterdata.
        If _session.Count("skr") = 0 Then UpdateFromMasterdata()
    End Sub

    ''' <summary>
    ''' Adds every master data account missing from the register's chart of accounts (same number and frame);
    ''' accounts already there keep their settings.
    ''' </summary>
    Public Shared Sub UpdateFromMasterdata()
        Dim master As List(Of CSkrMasterdata) = CSkrMasterdata.retrieveList()
        ' Without master data, nothing is read or inserted.
        If master Is Nothing Then Return
        ' Holds "frame|account" keys, for example frame F with account 1000 gives "F|1000", so
        ' equal numbers in different frames stay distinct.
        Dim present As New HashSet(Of String)
        ' Only frames that occur in the master data are read, so accounts of other frames play no
        ' part.
        For Each frame As String In master.Select(Function(m) m.accountFrame).Distinct()
            Dim existing As List(Of CSkrData) = retrieveList(frame)
            ' When retrieveList returns Nothing for a frame, no key of that frame is recorded, and
            ' all of its master accounts count as missing.
            If existing IsNot Nothing Then
                For Each sk As CSkrData In existing
                    present.Add(sk.accountFrame & "|" & sk.account)
                Next
            End If
        Next
        ' The inserts run between _session.Begin and _session.Finish.
        _session.Begin()
        For Each m As CSkrMasterdata In master
            ' HashSet.Add returns False for a key already present. Accounts already in skr are
            ' skipped, and a number repeated within the master data is inserted only once, from
            ' its first occurrence.
            If present.Add(m.accountFrame & "|" & m.account) Then
                Dim sk As New CSkrData
                With sk
                    .account = m.account
                    .accountName = m.accountName
                    .description = m.description
                    .accountType = m.accountType
                    .accountGroup = m.accountGroup
                    .vat = m.vat
                    .income = m.income
                    .accountFrame = m.accountFrame
                    .chosen = m.chosen
                    .accountFunction = m.accountFunction
                    ' A failing insert sets only this sk's hasError; the loop goes on with the
                    ' next master account.
                    .insert()
                End With
            End If
        Next
        _session.Finish()
    End Sub

End Class
