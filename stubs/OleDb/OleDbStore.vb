' Stand-in for the Access (Jet/ACE) engine behind System.Data.OleDb: the data folder, the mapping of
' "Data Source=...accdb" to a SQLite file there, one shared SQLite connection per file and thread
' (nested transactions as savepoints), and the creation of a missing database from its schema file.
' Compiled into the program assembly; the work is done by Mono.Data.Sqlite over libsqlite3.
Imports System.IO
Imports System.Threading
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>The program's data folder and the files in it.</summary>
    Friend NotInheritable Class OleDbStore

        Private Sub New()
        End Sub

        ''' <summary>SALONPILOT_DATA if set, else the user's local application data + "/salonpilot".</summary>
        Friend Shared Function DataFolder() As String
            Dim d As String = Environment.GetEnvironmentVariable("SALONPILOT_DATA")
            If String.IsNullOrEmpty(d) Then
                d = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "salonpilot")
            End If
            Directory.CreateDirectory(d)
            Return d
        End Function

        ''' <summary>
        ''' The file a connection string names: |DataDirectory|, Windows folders and drive letters all
        ''' end in the data folder under the file's own name; a plain rooted Unix path stays as it is.
        ''' </summary>
        Friend Shared Function MapDataSource(connectionString As String) As String
            Dim b As New Common.DbConnectionStringBuilder()
            b.ConnectionString = connectionString
            Dim src As String = ""
            If b.ContainsKey("Data Source") Then src = CStr(b("Data Source"))
            If src = "" Then Throw New OleDbException("No data source given in the connection string.")
            If src.Contains("|DataDirectory|") Then
                Dim dd As Object = AppDomain.CurrentDomain.GetData("DataDirectory")
                src = src.Replace("|DataDirectory|", If(dd Is Nothing, "", CStr(dd)))
            End If
            Dim windowsPath As Boolean = src.Contains("\") OrElse (src.Length >= 2 AndAlso src(1) = ":"c)
            If Not windowsPath AndAlso src.StartsWith("/") Then Return src
            Dim name As String = src.Substring(Math.Max(src.LastIndexOf("\"c), src.LastIndexOf("/"c)) + 1)
            Return Path.Combine(DataFolder(), name)
        End Function

        ''' <summary>The schema file shipped for a database: Database/&lt;name&gt;.sql beside the program.</summary>
        Friend Shared Function SchemaFile(dbFile As String) As String
            Dim name As String = Path.GetFileNameWithoutExtension(dbFile) & ".sql"
            Dim dirs As New List(Of String)
            dirs.Add(AppDomain.CurrentDomain.BaseDirectory)
            dirs.Add(Path.GetDirectoryName(GetType(OleDbStore).Assembly.Location))
            For Each d As String In dirs
                If String.IsNullOrEmpty(d) Then Continue For
                Dim f As String = Path.Combine(Path.Combine(d, "Database"), name)
                If File.Exists(f) Then Return f
            Next
            Return Nothing
        End Function

        ''' <summary>Creates a missing database file from its schema file (into a temporary file first).</summary>
        Friend Shared Sub EnsureDatabase(dbFile As String)
            If File.Exists(dbFile) Then Return
            Dim schema As String = SchemaFile(dbFile)
            If schema Is Nothing Then
                Throw New OleDbException(String.Format("Could not find file '{0}'.", dbFile))
            End If
            Dim dir As String = Path.GetDirectoryName(dbFile)
            If dir <> "" Then Directory.CreateDirectory(dir)
            Dim tmp As String = dbFile & ".new"
            If File.Exists(tmp) Then File.Delete(tmp)
            Using c As New SqliteConnection("Data Source=" & tmp & ";Version=3;Pooling=False")
                c.Open()
                Using cmd As SqliteCommand = c.CreateCommand()
                    cmd.CommandText = "BEGIN;" & vbLf & File.ReadAllText(schema) & vbLf & ";COMMIT;"
                    cmd.ExecuteNonQuery()
                End Using
                c.Close()
            End Using
            SqliteConnection.ClearAllPools()
            If Not File.Exists(dbFile) Then File.Move(tmp, dbFile) Else File.Delete(tmp)
        End Sub

    End Class

    ''' <summary>
    ''' One physical SQLite connection for one file on one thread, shared by every OleDbConnection
    ''' open on it. Transactions nest: the first is BEGIN, later ones are savepoints.
    ''' </summary>
    Friend NotInheritable Class OleDbLink

        Private Shared ReadOnly Links As New Dictionary(Of String, OleDbLink)
        Private Shared ReadOnly LastIds As New Dictionary(Of String, Long)
        Private Shared functionsRegistered As Boolean

        Friend ReadOnly Conn As SqliteConnection
        Friend ReadOnly FilePath As String
        Private ReadOnly key As String
        Private refCount As Integer
        Private ReadOnly txns As New List(Of OleDbTransaction)
        Private rootCommitted As Boolean
        Private savepointNo As Integer

        Private Sub New(file As String, k As String)
            FilePath = file
            key = k
            Conn = New SqliteConnection("Data Source=" & file & ";Version=3;Pooling=False")
            Conn.Open()
            Exec("PRAGMA busy_timeout=10000")
        End Sub

        Friend Shared Function Acquire(file As String) As OleDbLink
            SyncLock Links
                If Not functionsRegistered Then
                    AccessFunctions.Register()
                    functionsRegistered = True
                End If
                Dim k As String = file & "|" & Thread.CurrentThread.ManagedThreadId.ToString()
                Dim link As OleDbLink = Nothing
                If Not Links.TryGetValue(k, link) Then
                    Try
                        OleDbStore.EnsureDatabase(file)
                        link = New OleDbLink(file, k)
                    Catch ex As SqliteException
                        Throw OleDbException.From(ex)
                    End Try
                    Links.Add(k, link)
                End If
                link.refCount += 1
                Return link
            End SyncLock
        End Function

        Friend Sub Release()
            SyncLock Links
                refCount -= 1
                If refCount > 0 Then Return
                Links.Remove(key)
            End SyncLock
            If txns.Count > 0 Then
                Try
                    Exec("ROLLBACK")
                Catch
                End Try
                For Each t As OleDbTransaction In txns
                    t.Done = True
                Next
                txns.Clear()
            End If
            Conn.Close()
            Conn.Dispose()
        End Sub

        ''' <summary>Last auto-number made in this file (kept across connection close and reopen).</summary>
        Friend Property LastId As Long
            Get
                SyncLock LastIds
                    Dim v As Long = 0
                    LastIds.TryGetValue(FilePath, v)
                    Return v
                End SyncLock
            End Get
            Set(value As Long)
                SyncLock LastIds
                    LastIds(FilePath) = value
                End SyncLock
            End Set
        End Property

        Friend Sub Exec(sql As String)
            Using cmd As SqliteCommand = Conn.CreateCommand()
                cmd.CommandText = sql
                cmd.ExecuteNonQuery()
            End Using
        End Sub

        Friend Function Scalar(sql As String) As Object
            Using cmd As SqliteCommand = Conn.CreateCommand()
                cmd.CommandText = sql
                Return cmd.ExecuteScalar()
            End Using
        End Function

#Region "Transactions"
        Friend Sub Begin(t As OleDbTransaction)
            If txns.Count = 0 Then
                Exec("BEGIN")
                rootCommitted = False
                t.Savepoint = Nothing
            Else
                savepointNo += 1
                t.Savepoint = "sp" & savepointNo.ToString()
                Exec("SAVEPOINT " & t.Savepoint)
            End If
            txns.Add(t)
        End Sub

        Friend Sub Commit(t As OleDbTransaction)
            Dim idx As Integer = txns.IndexOf(t)
            If idx < 0 Then
                t.Done = True
                Return
            End If
            If idx = 0 Then
                If txns.Count = 1 Then
                    EndAll("COMMIT")
                Else
                    ' inner transactions of other sessions are still open: commit when they end
                    rootCommitted = True
                    t.Done = True
                End If
            Else
                Exec("RELEASE " & t.Savepoint)
                Drop(idx)
                If txns.Count = 1 AndAlso rootCommitted Then EndAll("COMMIT")
            End If
        End Sub

        Friend Sub Rollback(t As OleDbTransaction)
            Dim idx As Integer = txns.IndexOf(t)
            If idx < 0 Then
                t.Done = True
                Return
            End If
            If idx = 0 Then
                EndAll("ROLLBACK")
            Else
                Exec("ROLLBACK TO " & t.Savepoint)
                Exec("RELEASE " & t.Savepoint)
                Drop(idx)
                If txns.Count = 1 AndAlso rootCommitted Then EndAll("COMMIT")
            End If
        End Sub

        Friend Function OpenTransactions(owner As OleDbConnection) As List(Of OleDbTransaction)
            Return txns.FindAll(Function(x) x.Owner Is owner AndAlso Not x.Done)
        End Function

        Private Sub Drop(idx As Integer)
            For i As Integer = txns.Count - 1 To idx Step -1
                txns(i).Done = True
                txns.RemoveAt(i)
            Next
        End Sub

        Private Sub EndAll(sql As String)
            Try
                Exec(sql)
            Finally
                Drop(0)
                rootCommitted = False
            End Try
        End Sub
#End Region

    End Class

End Namespace
