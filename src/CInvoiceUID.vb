Imports salonpilot.CDatabaseManager
Imports salonpilot.CConfiguration
Imports salonpilot.CCashAccount

Partial Public Class CInvoiceUID
    Inherits CDbObjectGeneric


    Protected _belegnummernformat As String
    Protected _conn2 As System.Data.OleDb.OleDbConnection
    Protected akt_conn As System.Data.OleDb.OleDbConnection

    ''' <summary>
    ''' Every query runs on akt_conn, which is Nothing until UID or Belegnummernformatold assigns
    ''' _conn or _conn2. Each query path must set it first, and AddUID relies on the assignment made
    ''' in UID.
    ''' </summary>
    Public Overrides Property connection() As System.Data.OleDb.OleDbConnection
        Get
            Return Me.akt_conn
        End Get
        Set(ByVal value As System.Data.OleDb.OleDbConnection)
            Me.akt_conn = value
        End Set
    End Property

    Private Shared [this] As CInvoiceUID
    Public Shared Function Create() As CInvoiceUID
        If ([this] Is Nothing) Then

            [this] = CreateInstance()

        End If

        Return [this]
    End Function

    ''' <summary>
    ''' Needs both the receipt and the system connection, and returns Nothing if either one is
    ''' missing.
    ''' </summary>
    Public Shared Function CreateInstance() As CInvoiceUID
        Dim conn, conn2 As System.Data.OleDb.OleDbConnection
        Dim room As CInvoiceUID = Nothing

        conn = CDatabaseManager.Create().GetConnection("rechnung", "")
        conn2 = CDatabaseManager.Create().GetConnection("system", "")

        If ((Not conn Is Nothing) And (Not conn2 Is Nothing)) Then
            ' Diese werden in der Datei systeminit im Startvorgang angelegt.
            room = New CInvoiceUID(conn, conn2)
        End If

        Return room
    End Function

    Protected Sub New(ByVal _connection As System.Data.OleDb.OleDbConnection, _
                      ByVal _connection2 As System.Data.OleDb.OleDbConnection, _
                      Optional ByVal _transaction As System.Data.OleDb.OleDbTransaction = Nothing)
        MyBase.New()

        Me._conn = _connection
        Me._conn2 = _connection2
        Me.transaction = _transaction
    End Sub

    ''' <summary>
    ''' Builds the receipt number template from the profile: a prefix chosen by code 0 to 6 (6 uses
    ''' the free format), then the running number token. Example: code 4 with count 6 gives
    ''' "(K)/(Y)(N6)", and a count of 0 or less gives N4.
    ''' </summary>
    Protected ReadOnly Property Belegnummernformat() As String
        Get
            Dim pos As String

            pos = ""

            Dim position As Integer = CConfiguration.SysGetProfile("Invoice Template Receipt Format", "")
            Dim nummer As Integer = CConfiguration.SysGetProfile("Invoice Template Receipt Number Count", "")
            Dim freeformat As String = CConfiguration.SysGetProfile("Invoice Template Receipt Free Format", "")
            Select Case position
                Case 0
                    pos = ""
                Case 1
                    pos = "(Y)"
                Case 2
                    pos = "(M)(Y)"
                Case 3
                    pos = "(K)/"
                Case 4
                    pos = "(K)/(Y)"
                Case 5
                    pos = "(K)/(M)(Y)"
                Case 6
                    pos = freeformat
            End Select

            ' Codes above 6 yield "" with no number token. Negative codes match no case and get
            ' only the number token.
            If Not position > 6 Then
                pos += "(N" + _
                        IIf(nummer > 0, nummer.ToString, "4") + _
                        ")"
            End If

            Return pos
        End Get
    End Property

    ''' <summary>
    ''' Das aktuelle Belegnummernformat was an System geliefert wird.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Property Belegnummernformatold() As String
        Get
            ' Reads settings row id 1 over the system connection. Without that row, the value
            ' cached from an earlier read is returned.
            Me.akt_conn = Me._conn2

            Me.PrepareSelect("SELECT belegnummernformat FROM systemeinstellungen WHERE (id = @param)")
            Me.AddParam("id", 1, DbType.Int32, DataRowVersion.Original, OleDb.OleDbType.Error, ParameterDirection.Input, True)   ' Standardwert
            If Me.ExecuteSelect() Then
                If (Me.Read()) Then
                    Me._belegnummernformat = Value("belegnummernformat")
                End If
            End If
            Me.FinishSelect()

            ' Mandant kann Eigenprofil haben
            Return Me._belegnummernformat

        End Get
        Set(ByVal Value As String)
            Me.akt_conn = Me._conn2

            Me.PrepareSelect("UPDATE systemeinstellungen " & _
                             "SET belegnummernformat=@param1 " & _
                             "WHERE (id=@param2)")

            Me.AddParam("belegnummernformat", Value, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            Me.AddParam("id", 1, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)  ' Standardwert
            Me.ExecuteSelect()
            Me.FinishSelect()

        End Set
    End Property

    ''' <summary>
    ''' Die Variable enthält die aktuelle Nummer des Belegnummernkreises, unter der der Belegdruck
    ''' ablaufen wird..
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Property UID() As Integer
        Get
            ' Returns the next number to issue for the current year and cash register, creating
            ' the range row when it is missing. A stored 0 counts as missing.
            Dim _last As Integer = 0
            Dim _year As Integer = GlobalCache.Now().Year
            Dim _account As Integer = CCashAccount.CurrentCashAccount.id

            Me.akt_conn = Me._conn

            Me.PrepareSelect("SELECT startbelegnummer " & _
                             "FROM belegnummernkreis " & _
                             "WHERE ((wirtschaftsjahr=@p1) AND (kassen_id=@p2))")
            Me.AddParam("wirtschaftsjahr", _year, DbType.Int32, DataRowVersion.Original, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            Me.AddParam("kassen_id", _account, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)

            If (Me.ExecuteSelect()) Then
                ' Wenn es zu jedem Geschäftsjahr eine Kasse gibt, dann geht das Prinzip auf.
                ' Eintrag exisigert nur, wenn Kasse und Wirtschaftsjahr gemeinsam existieren.
                If (Me.Read()) Then
                    ' es ist keine Transaktion, daher keine Fehlerabwicklung....
                    _last = Value("startbelegnummer")
                End If

            End If
            Me.FinishSelect()
            ' With no row for this year, a format containing the year restarts the series at 1.
            ' Otherwise last year's value is carried over, because numbers without the year would
            ' repeat after a restart.
            If (_last = 0) Then
                ' es liegt kein Feld für das Jahr vor. Aus anderen Feldern ziehen.
                Dim t As String = Me.Belegnummernformat
                ' Wenn das aktzeptierte Belegnummernformat nicht auf das Jahr aufsetzt. kann ein Neuanfang 
                ' innerhalb eines Geschäftsjahres passieren
                If (t.Contains("(Y)")) Then
                    ' Das Belegnummernformat hat die Laufnummern mit enthalten. Kann also für jede Belegreihe nur 
                    ' einmal verwendet werden
                    Me.AddUID(_year, 1, _account)
                    _last = 1

                Else
                    ' aktueller Eintrag verweisst nicht auf die aktuelle Kasse, 
                    ' macht aber nix. Schauen ob das Jahr davon existiert. Das wäre Paradox.
                    Me.PrepareSelect("SELECT startbelegnummer " & _
                                     "FROM belegnummernkreis " & _
                                     "WHERE ((wirtschaftsjahr=@p1) AND (kassen_id=@p2))")
                    ' Looks up the previous year for the same cash register.
                    Me.AddParam("wirtschaftsjahr", _year - 1, DbType.Int32, DataRowVersion.Original, OleDb.OleDbType.Error, ParameterDirection.Input, True)
                    Me.AddParam("kassen_id", _account, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
                    If (Me.ExecuteSelect()) Then
                        ' Wenn es zu jedem Geschäftsjahr eine Kasse gibt, dann geht das Prinzip auf.
                        ' Eintrag exisigert nur, wenn Kasse und Wirtschaftsjahr gemeinsam existieren.
                        If (Me.Read()) Then
                            ' es ist keine Transaktion, daher keine Fehlerabwicklung....
                            _last = Value("startbelegnummer")
                        End If
                    End If
                    Me.FinishSelect()

                    If (_last = 0) Then
                        ' Gar kein Eintarg gefunden
                        Me.AddUID(_year, 1, _account)
                        ' Neither year has a row, so the series starts at 1.
                        _last = 1

                    Else
                        ' es gibt einen Startwert. Auf aktuelles Jahr addieren, 
                        ' ohne den Wert zu vernichten
                        Me.AddUID(_year, _last, _account)
                    End If

                End If
                t = Nothing
            End If


            Return (_last)

        End Get


        Set(ByVal Value As Integer)
            ' Only updates, so the row for the current year must already exist; the getter ensures
            ' this.
            Dim _year As Integer = GlobalCache.Now().Year
            Dim _account As Integer = CCashAccount.CurrentCashAccount.id

            Me.akt_conn = Me._conn
            Me.PrepareSelect("UPDATE belegnummernkreis " & _
                             "SET startbelegnummer=@param1 " & _
                             "WHERE ((wirtschaftsjahr=@p1) AND (kassen_id=@p2))")
            Me.AddParam("startbelegnummer", Value, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            Me.AddParam("wirtschaftsjahr", _year, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
            Me.AddParam("kassen_id", _account, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)

            Me.ExecuteSelect()
            Me.FinishSelect()

        End Set
    End Property

    Private Sub AddUID(ByVal year As Integer, ByVal startnumber As Integer, ByVal cashAccountId As Integer)

        Me.PrepareSelect("INSERT INTO belegnummernkreis " & _
                               "(wirtschaftsjahr, startbelegnummer, kassen_id) " & _
                               "VALUES (@p1, @p2, @p3)")
        Me.AddParam("wirtschaftsjahr", year, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
        Me.AddParam("startbelegnummer", startnumber, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
        Me.AddParam("kassen_id", cashAccountId, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True)
        Me.ExecuteSelect()
        Me.FinishSelect()

    End Sub

    ''' <summary>
    ''' Returns the stored number and stores the next one. Example: with 57 stored, it returns 57
    ''' and stores 58. The read and the write are separate statements.
    ''' </summary>
    Private Function GetUID() As Integer

        Dim result As Integer

        Dim uid As Integer = Me.UID
        result = uid
        Me.UID = uid + 1

        Return result

    End Function

    Public Function NewBelegnummer() As String
        Dim r As String

        Dim d As DateTime = Date.Today
        Dim nr As Integer = Me.GetUID
        Dim lz As String
        Dim kasse As Integer = CCashAccount.CurrentCashAccount.id

        r = Me.Belegnummernformat
        ' Zero-padded so that Mid can take the last n digits. Example: 57 becomes "0000000057",
        ' and N6 takes it from position 5 to give "000057". A number longer than n keeps all of
        ' its digits.
        lz = "00000000" & nr.ToString
        ' Day and month are not zero-padded. This date comes from Date.Today, while the number
        ' range year comes from GlobalCache.Now.
        r = r.Replace("(D)", d.Day.ToString)
        r = r.Replace("(M)", d.Month.ToString)
        r = r.Replace("(Y)", d.Year.ToString)
        ' Example: "(K)/(M)(Y)(N4)" for register 2, month 3 and number 57 yields "2/3", then the
        ' four-digit year, then "0057".
        r = r.Replace("(K)", kasse.ToString)
        ' Only N4 to N8 are replaced, so any other count in the template stays as literal text.
        r = r.Replace("(N4)", Mid(lz, Math.Min(Len(lz) - 3, 9)))
        r = r.Replace("(N5)", Mid(lz, Math.Min(Len(lz) - 4, 9)))
        r = r.Replace("(N6)", Mid(lz, Math.Min(Len(lz) - 5, 9)))
        r = r.Replace("(N7)", Mid(lz, Math.Min(Len(lz) - 6, 9)))
        r = r.Replace("(N8)", Mid(lz, Math.Min(Len(lz) - 7, 9)))

        Return r

    End Function

End Class
