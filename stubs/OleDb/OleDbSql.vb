' Stand-in for the Access SQL dialect behind System.Data.OleDb: translates the Access SQL the program
' sends into SQLite SQL (placeholders, @@IDENTITY, literals, DDL incl. ALTER COLUMN through a table
' rebuild), maps Access column types to .NET types, and registers the Access functions in SQLite.
Imports System.Globalization
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    ''' <summary>Access column types (declared in the schema) and the .NET types Access returns for them.</summary>
    Friend NotInheritable Class AccessTypes
        Private Sub New()
        End Sub

        Private Shared Function BaseName(decl As String) As String
            If decl Is Nothing Then Return ""
            Dim m As Match = Regex.Match(decl, "^\s*([A-Za-z]+)")
            Return If(m.Success, m.Groups(1).Value.ToUpperInvariant(), "")
        End Function

        ''' <summary>.NET type for a declared column type; Nothing for an expression column.</summary>
        Friend Shared Function NetType(decl As String) As Type
            Select Case BaseName(decl)
                Case "COUNTER", "AUTOINCREMENT", "INTEGER", "INT", "LONG"
                    Return GetType(Integer)
                Case "SHORT", "SMALLINT"
                    Return GetType(Short)
                Case "BYTE", "TINYINT"
                    Return GetType(Byte)
                Case "BIT", "YESNO", "BOOLEAN", "LOGICAL"
                    Return GetType(Boolean)
                Case "CURRENCY", "MONEY", "DECIMAL", "NUMERIC"
                    Return GetType(Decimal)
                Case "DOUBLE", "FLOAT", "REAL"
                    Return GetType(Double)
                Case "SINGLE"
                    Return GetType(Single)
                Case "DATETIME", "DATE", "TIME", "TIMESTAMP"
                    Return GetType(DateTime)
                Case "TEXT", "MEMO", "LONGTEXT", "LONGCHAR", "CHAR", "VARCHAR", "NOTE", "STRING"
                    Return GetType(String)
                Case Else
                    Return Nothing
            End Select
        End Function

        ''' <summary>OLE DB DATA_TYPE code of a declared column type.</summary>
        Friend Shared Function OleDbCode(decl As String) As Integer
            Select Case BaseName(decl)
                Case "SHORT", "SMALLINT" : Return 2
                Case "BYTE", "TINYINT" : Return 17
                Case "BIT", "YESNO", "BOOLEAN", "LOGICAL" : Return 11
                Case "CURRENCY", "MONEY" : Return 6
                Case "DECIMAL", "NUMERIC" : Return 131
                Case "DOUBLE", "FLOAT", "REAL" : Return 5
                Case "SINGLE" : Return 4
                Case "DATETIME", "DATE", "TIME", "TIMESTAMP" : Return 7
                Case "COUNTER", "AUTOINCREMENT", "INTEGER", "INT", "LONG" : Return 3
                ' Types not listed, such as binary or GUID columns, report 130 here, while Access
                ' gives them their own codes (128 for binary, 72 for GUID).
                Case Else : Return 130
            End Select
        End Function

        ''' <summary>A value read from SQLite, in the type Access gives for the column.</summary>
        Friend Shared Function ToAccess(v As Object, target As Type) As Object
            If v Is Nothing OrElse v Is DBNull.Value Then Return DBNull.Value
            If target Is Nothing Then
                If TypeOf v Is Long AndAlso CLng(v) >= Integer.MinValue AndAlso CLng(v) <= Integer.MaxValue Then Return CInt(v)
                Return v
            End If
            If v.GetType() Is target Then Return v
            Try
                If target Is GetType(Boolean) Then
                    If TypeOf v Is String Then
                        Dim s As String = CStr(v).Trim()
                        Dim d As Double
                        If Double.TryParse(s, NumberStyles.Float, CultureInfo.InvariantCulture, d) Then Return d <> 0
                        Return String.Equals(s, "true", StringComparison.OrdinalIgnoreCase) OrElse String.Equals(s, "yes", StringComparison.OrdinalIgnoreCase)
                    End If
                    Return Convert.ToDouble(v, CultureInfo.InvariantCulture) <> 0
                End If
                If target Is GetType(DateTime) Then
                    If TypeOf v Is String Then Return ParseDate(CStr(v))
                    If TypeOf v Is Double OrElse TypeOf v Is Long Then Return DateTime.FromOADate(Convert.ToDouble(v))
                End If
                Return Convert.ChangeType(v, target, CultureInfo.InvariantCulture)
            Catch
                If target Is GetType(Integer) AndAlso TypeOf v Is Long Then Return v
                ' SQLite keeps any value in any column, so a stored value that cannot be converted
                ' reads as DBNull here. Access would have rejected such a value when it was
                ' written.
                Return DBNull.Value
            End Try
        End Function

        Friend Shared Function ParseDate(s As String) As Object
            Dim d As DateTime
            If DateTime.TryParse(s, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return d
            Return DBNull.Value
        End Function

        Friend Const DateFormat As String = "yyyy-MM-dd HH:mm:ss"
    End Class

    ''' <summary>Access functions the program's SQL calls, as SQLite functions.</summary>
    Friend NotInheritable Class AccessFunctions
        Private Sub New()
        End Sub

        Friend Shared Sub Register()
            For Each t As Type In {GetType(FnYear), GetType(FnMonth), GetType(FnDay), GetType(FnHour), GetType(FnMinute), GetType(FnSecond),
                                   GetType(FnIsNull), GetType(FnLike2), GetType(FnLike3), GetType(FnNoCase)}
                SqliteFunction.RegisterFunction(t)
            Next
        End Sub

        Friend Shared Function AsDate(v As Object) As Object
            If v Is Nothing OrElse v Is DBNull.Value Then Return Nothing
            If TypeOf v Is DateTime Then Return v
            If TypeOf v Is String Then
                Dim d As Object = AccessTypes.ParseDate(CStr(v))
                Return If(d Is DBNull.Value, Nothing, d)
            End If
            Try
                Return DateTime.FromOADate(Convert.ToDouble(v, CultureInfo.InvariantCulture))
            Catch
                Return Nothing
            End Try
        End Function

        Friend Shared Function Part(args() As Object, f As Func(Of DateTime, Integer)) As Object
            Dim d As Object = AsDate(args(0))
            If d Is Nothing Then Return DBNull.Value
            Return CLng(f(CDate(d)))
        End Function

        Private Shared ReadOnly likeCache As New Dictionary(Of String, Regex)

        ''' <summary>LIKE as Access does it: case-insensitive for every letter, % and _ as wildcards.</summary>
        Friend Shared Function Like2(pattern As Object, value As Object, escape As String) As Object
            If pattern Is Nothing OrElse pattern Is DBNull.Value OrElse value Is Nothing OrElse value Is DBNull.Value Then Return DBNull.Value
            Dim p As String = Convert.ToString(pattern, CultureInfo.InvariantCulture)
            Dim key As String = p & ChrW(0) & escape
            Dim rx As Regex = Nothing
            SyncLock likeCache
                If Not likeCache.TryGetValue(key, rx) Then
                    Dim sb As New StringBuilder("^")
                    Dim i As Integer = 0
                    While i < p.Length
                        Dim c As Char = p(i)
                        If escape <> "" AndAlso c = escape(0) AndAlso i + 1 < p.Length Then
                            i += 1
                            sb.Append(Regex.Escape(p(i).ToString()))
                        ElseIf c = "%"c Then
                            sb.Append(".*")
                        ElseIf c = "_"c Then
                            sb.Append(".")
                        Else
                            ' Brackets are matched literally here, whereas Access LIKE treats
                            ' [list] and [!list] as character classes.
                            sb.Append(Regex.Escape(c.ToString()))
                        End If
                        i += 1
                    End While
                    sb.Append("$")
                    rx = New Regex(sb.ToString(), RegexOptions.IgnoreCase Or RegexOptions.CultureInvariant Or RegexOptions.Singleline)
                    likeCache(key) = rx
                End If
            End SyncLock
            Return If(rx.IsMatch(Convert.ToString(value, CultureInfo.InvariantCulture)), 1L, 0L)
        End Function
    End Class

    <SqliteFunction(Name:="YEAR", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class FnYear
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            Return AccessFunctions.Part(args, Function(d) d.Year)
        End Function
    End Class

    <SqliteFunction(Name:="MONTH", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class FnMonth
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            Return AccessFunctions.Part(args, Function(d) d.Month)
        End Function
    End Class

    <SqliteFunction(Name:="DAY", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class FnDay
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            Return AccessFunctions.Part(args, Function(d) d.Day)
        End Function
    End Class

    <SqliteFunction(Name:="HOUR", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class FnHour
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            Return AccessFunctions.Part(args, Function(d) d.Hour)
        End Function
    End Class

    <SqliteFunction(Name:="MINUTE", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class FnMinute
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            Return AccessFunctions.Part(args, Function(d) d.Minute)
        End Function
    End Class

    <SqliteFunction(Name:="SECOND", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class FnSecond
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            Return AccessFunctions.Part(args, Function(d) d.Second)
        End Function
    End Class

    ''' <summary>Access ISNULL(x), called as ACCESS_ISNULL because ISNULL is an SQLite keyword.</summary>
    <SqliteFunction(Name:="ACCESS_ISNULL", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Friend Class FnIsNull
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            Return If(args(0) Is Nothing OrElse args(0) Is DBNull.Value, 1L, 0L)
        End Function
    End Class

    <SqliteFunction(Name:="LIKE", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend Class FnLike2
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            Return AccessFunctions.Like2(args(0), args(1), "")
        End Function
    End Class

    <SqliteFunction(Name:="LIKE", Arguments:=3, FuncType:=FunctionType.Scalar)>
    Friend Class FnLike3
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            Return AccessFunctions.Like2(args(0), args(1), Convert.ToString(args(2)))
        End Function
    End Class

    ''' <summary>NOCASE for every letter (umlauts too), as Access compares and sorts text.</summary>
    <SqliteFunction(Name:="NOCASE", FuncType:=FunctionType.Collation)>
    Friend Class FnNoCase
        Inherits SqliteFunction
        Public Overrides Function Compare(param1 As String, param2 As String) As Integer
            ' Orders text by the process's current culture, whereas Access orders text by the sort
            ' order stored with the database.
            Return String.Compare(param1, param2, CultureInfo.CurrentCulture, CompareOptions.IgnoreCase)
        End Function
    End Class

    ''' <summary>One statement as SQLite runs it, with the command's parameters in placeholder order.</summary>
    Friend NotInheritable Class SqlStep
        Friend Sql As String
        Friend ParamOrder As New List(Of Integer)
        Friend Sub New(text As String)
            Sql = text
        End Sub
    End Class

    ''' <summary>Access SQL → SQLite SQL.</summary>
    Friend NotInheritable Class AccessSql
        Private Sub New()
        End Sub

        Private Enum Tk
            Space
            Word
            Str
            Bracket
            Param
            Identity
            DateLit
            Other
        End Enum

        Private Structure Token
            Dim Kind As Tk
            Dim Text As String
        End Structure

        Private Shared Function Tokenize(sql As String) As List(Of Token)
            Dim list As New List(Of Token)
            Dim i As Integer = 0
            Dim n As Integer = sql.Length
            While i < n
                Dim c As Char = sql(i)
                Dim start As Integer = i
                Dim kind As Tk
                If Char.IsWhiteSpace(c) Then
                    While i < n AndAlso Char.IsWhiteSpace(sql(i))
                        i += 1
                    End While
                    kind = Tk.Space
                ElseIf c = "'"c OrElse c = """"c Then
                    i += 1
                    While i < n
                        If sql(i) = c Then
                            If i + 1 < n AndAlso sql(i + 1) = c Then
                                i += 2
                                Continue While
                            End If
                            Exit While
                        End If
                        i += 1
                    End While
                    i = Math.Min(i + 1, n)
                    kind = Tk.Str
                ElseIf c = "["c Then
                    Dim e As Integer = sql.IndexOf("]"c, i)
                    i = If(e < 0, n, e + 1)
                    kind = Tk.Bracket
                ElseIf c = "@"c AndAlso i + 1 < n AndAlso sql(i + 1) = "@"c Then
                    i += 2
                    While i < n AndAlso (Char.IsLetterOrDigit(sql(i)) OrElse sql(i) = "_"c)
                        i += 1
                    End While
                    kind = Tk.Identity
                ElseIf c = "@"c Then
                    i += 1
                    While i < n AndAlso (Char.IsLetterOrDigit(sql(i)) OrElse sql(i) = "_"c)
                        i += 1
                    End While
                    kind = Tk.Param
                ElseIf c = "?"c Then
                    i += 1
                    kind = Tk.Param
                ElseIf c = "#"c AndAlso i + 1 < n AndAlso Char.IsDigit(sql(i + 1)) AndAlso sql.IndexOf("#"c, i + 1) > 0 Then
                    i = sql.IndexOf("#"c, i + 1) + 1
                    kind = Tk.DateLit
                ElseIf Char.IsLetterOrDigit(c) OrElse c = "_"c Then
                    While i < n AndAlso (Char.IsLetterOrDigit(sql(i)) OrElse sql(i) = "_"c OrElse (sql(i) = "."c AndAlso Char.IsDigit(c)))
                        i += 1
                    End While
                    kind = Tk.Word
                Else
                    i += 1
                    kind = Tk.Other
                End If
                list.Add(New Token With {.Kind = kind, .Text = sql.Substring(start, i - start)})
            End While
            Return list
        End Function

        Private Shared Function NextSolid(toks As List(Of Token), i As Integer, dir As Integer) As Integer
            Dim j As Integer = i + dir
            While j >= 0 AndAlso j < toks.Count AndAlso toks(j).Kind = Tk.Space
                j += dir
            End While
            Return If(j >= 0 AndAlso j < toks.Count, j, -1)
        End Function

        ''' <summary>
        ''' Translates one statement's text. Placeholders become "?", each bound to the command
        ''' parameter Access would give it: every "?" a new one, every distinct @name one.
        ''' </summary>
        Friend Shared Function Translate(sql As String, lastId As Long) As SqlStep
            Dim toks As List(Of Token) = Tokenize(sql)
            Dim st As New SqlStep("")
            Dim names As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)
            Dim nextIndex As Integer = 0
            Dim sb As New StringBuilder()
            For i As Integer = 0 To toks.Count - 1
                Dim t As Token = toks(i)
                Select Case t.Kind
                    Case Tk.Param
                        Dim idx As Integer
                        If t.Text = "?" Then
                            idx = nextIndex
                            nextIndex += 1
                        ElseIf Not names.TryGetValue(t.Text, idx) Then
                            idx = nextIndex
                            names.Add(t.Text, idx)
                            nextIndex += 1
                        End If
                        st.ParamOrder.Add(idx)
                        sb.Append("?")
                    Case Tk.Identity
                        ' @@IDENTITY becomes the link's last id as a literal fixed at translation
                        ' time. In Access the engine looks the value up when the statement runs.
                        sb.Append(lastId.ToString(CultureInfo.InvariantCulture))
                    Case Tk.DateLit
                        Dim inner As String = t.Text.Trim("#"c)
                        Dim d As DateTime
                        If DateTime.TryParse(inner, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then
                            sb.Append("'" & d.ToString(AccessTypes.DateFormat, CultureInfo.InvariantCulture) & "'")
                        Else
                            sb.Append("'" & inner & "'")
                        End If
                    Case Tk.Str
                        If t.Text.StartsWith("""") Then
                            Dim inner As String = t.Text.Substring(1, Math.Max(0, t.Text.Length - 2)).Replace("""""", """")
                            sb.Append("'" & inner.Replace("'", "''") & "'")
                        Else
                            sb.Append(t.Text)
                        End If
                    Case Tk.Word
                        Dim w As String = t.Text.ToUpperInvariant()
                        Dim nx As Integer = NextSolid(toks, i, 1)
                        Dim pv As Integer = NextSolid(toks, i, -1)
                        If w = "ISNULL" AndAlso nx >= 0 AndAlso toks(nx).Text = "(" Then
                            sb.Append("ACCESS_ISNULL")
                        ElseIf w = "TRUE" Then
                            ' Gives 1 for TRUE, while Access stores and compares True as -1, so
                            ' SQL that tests a Yes/No column against -1 matches nothing here.
                            sb.Append("1")
                        ElseIf w = "FALSE" Then
                            sb.Append("0")
                        ElseIf (w = "YES" OrElse w = "NO") AndAlso pv >= 0 AndAlso (toks(pv).Text = "=" OrElse toks(pv).Text = ">") Then
                            sb.Append(If(w = "YES", "1", "0"))
                        ElseIf w = "DELETE" AndAlso nx >= 0 AndAlso toks(nx).Text = "*" Then
                            sb.Append(t.Text)
                            toks(nx) = New Token With {.Kind = Tk.Space, .Text = ""}
                        Else
                            sb.Append(t.Text)
                        End If
                    Case Tk.Other
                        If t.Text = "+" Then
                            Dim pv As Integer = NextSolid(toks, i, -1)
                            Dim nx As Integer = NextSolid(toks, i, 1)
                            ' Turns + into || only next to a string literal. Between two text
                            ' columns it stays numeric addition, where Access would concatenate.
                            If (pv >= 0 AndAlso toks(pv).Kind = Tk.Str) OrElse (nx >= 0 AndAlso toks(nx).Kind = Tk.Str) Then
                                sb.Append("||")
                            Else
                                sb.Append("+")
                            End If
                        Else
                            sb.Append(t.Text)
                        End If
                    Case Else
                        sb.Append(t.Text)
                End Select
            Next
            Dim s As String = sb.ToString().Trim()
            While s.EndsWith(";")
                s = s.Substring(0, s.Length - 1).TrimEnd()
            End While
            st.Sql = TranslateDdl(s)
            Return st
        End Function

        Private Shared ReadOnly TextTypeRx As New Regex("\b(TEXT|MEMO|LONGTEXT|LONGCHAR|VARCHAR|CHAR|NOTE)\b(\s*\(\s*\d+\s*\))?(?!\s+COLLATE)", RegexOptions.IgnoreCase)

        Private Shared ReadOnly YesNoRx As New Regex("\b(YESNO|BIT)\b(?!\s+DEFAULT)", RegexOptions.IgnoreCase)

        ''' <summary>CREATE TABLE / ALTER TABLE ADD COLUMN with Access types and constraints.</summary>
        Private Shared Function TranslateDdl(s As String) As String
            If Regex.IsMatch(s, "^CREATE\s+TABLE\b", RegexOptions.IgnoreCase) Then
                s = Regex.Replace(s, "\bWITH\s+COMP(RESSION)?\b", "", RegexOptions.IgnoreCase)
                ' The seed and step in COUNTER(seed, step) are dropped, and a counter without
                ' PRIMARY KEY becomes the primary key anyway. Access honours both and allows a
                ' counter that is not the key.
                s = Regex.Replace(s, "\b(COUNTER|AUTOINCREMENT)(\s*\(\s*\d+\s*,\s*\d+\s*\))?((\s+CONSTRAINT\s+(\[[^\]]*\]|\w+))?\s+PRIMARY\s+KEY)?", "INTEGER PRIMARY KEY AUTOINCREMENT", RegexOptions.IgnoreCase)
                s = YesNoRx.Replace(s, "$0 DEFAULT 0")
                ' A text size is kept in the declaration, but SQLite does not enforce it, whereas
                ' Access rejects longer values.
                s = TextTypeRx.Replace(s, "$0 COLLATE NOCASE")
            ElseIf Regex.IsMatch(s, "^ALTER\s+TABLE\s+\S+\s+ADD\b", RegexOptions.IgnoreCase) Then
                s = Regex.Replace(s, "\bWITH\s+COMP(RESSION)?\b", "", RegexOptions.IgnoreCase)
                ' Unique, primary key and NOT NULL constraints on an added column are dropped
                ' here, whereas Access enforces them.
                s = Regex.Replace(s, "\s+CONSTRAINT\s+(\[[^\]]*\]|\w+)\s+(UNIQUE|PRIMARY\s+KEY)", "", RegexOptions.IgnoreCase)
                s = Regex.Replace(s, "\s+(UNIQUE|PRIMARY\s+KEY|NOT\s+NULL)\b", "", RegexOptions.IgnoreCase)
                ' An added counter column becomes a plain INTEGER with nulls in existing rows,
                ' whereas Access numbers the existing rows.
                s = Regex.Replace(s, "\b(COUNTER|AUTOINCREMENT)(\s*\(\s*\d+\s*,\s*\d+\s*\))?", "INTEGER", RegexOptions.IgnoreCase)
                s = YesNoRx.Replace(s, "$0 DEFAULT 0")
                s = TextTypeRx.Replace(s, "$0 COLLATE NOCASE")
            End If
            Return s
        End Function

        ''' <summary>
        ''' Statements SQLite has no form for, run here: ALTER COLUMN (table rebuild), ALTER VIEW
        ''' (drop and create), ALTER DATABASE PASSWORD (nothing). True if handled.
        ''' </summary>
        Friend Shared Function RunSpecial(link As OleDbLink, sql As String) As Boolean
            Dim s As String = sql.Trim().TrimEnd(";"c).Trim()
            ' Accepted and ignored here, whereas Access sets or clears the database password.
            If Regex.IsMatch(s, "^ALTER\s+DATABASE\s+PASSWORD\b", RegexOptions.IgnoreCase) Then Return True
            Dim m As Match = Regex.Match(s, "^ALTER\s+TABLE\s+(\[[^\]]+\]|\S+)\s+ALTER\s+COLUMN\s+(\[[^\]]+\]|\S+)\s+(.+)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If m.Success Then
                Dim newType As String = m.Groups(3).Value.Trim()
                newType = TextTypeRx.Replace(newType, "$0 COLLATE NOCASE")
                RebuildColumn(link, Unbracket(m.Groups(1).Value), Unbracket(m.Groups(2).Value), Function(name, rest) QuoteName(name) & " " & newType)
                Return True
            End If
            m = Regex.Match(s, "^ALTER\s+VIEW\s+(\[[^\]]+\]|\S+)\s+AS\s+(.+)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If m.Success Then
                Dim inner As SqlStep = Translate(m.Groups(2).Value, link.LastId)
                link.Exec("DROP VIEW IF EXISTS " & QuoteName(Unbracket(m.Groups(1).Value)))
                link.Exec("CREATE VIEW " & QuoteName(Unbracket(m.Groups(1).Value)) & " AS " & inner.Sql)
                Return True
            End If
            Return False
        End Function

        Friend Shared Function Unbracket(name As String) As String
            Return name.Trim().TrimStart("["c).TrimEnd("]"c)
        End Function

        Friend Shared Function QuoteName(name As String) As String
            Return """" & name.Replace("""", """""") & """"
        End Function

        ''' <summary>
        ''' Rebuilds a table with one column definition replaced (SQLite cannot alter a column):
        ''' new table, copy, drop, rename, indexes again.
        ''' </summary>
        Friend Shared Sub RebuildColumn(link As OleDbLink, table As String, column As String, newDef As Func(Of String, String, String))
            Dim createSql As Object = Nothing
            Dim realName As String = table
            Using cmd As SqliteCommand = link.Conn.CreateCommand()
                cmd.CommandText = "SELECT sql, name FROM sqlite_master WHERE type='table' AND name=? COLLATE NOCASE"
                cmd.Parameters.Add(New SqliteParameter With {.Value = table})
                Using r As SqliteDataReader = cmd.ExecuteReader()
                    If r.Read() Then
                        createSql = r.GetValue(0)
                        realName = r.GetString(1)
                    End If
                End Using
            End Using
            If createSql Is Nothing OrElse createSql Is DBNull.Value Then Throw New OleDbException("The Microsoft Access database engine cannot find the input table or query '" & table & "'.")
            Dim text As String = CStr(createSql)
            Dim open As Integer = text.IndexOf("("c)
            Dim close As Integer = text.LastIndexOf(")"c)
            Dim defs As New List(Of String)
            Dim depth As Integer = 0
            Dim startAt As Integer = open + 1
            For i As Integer = open + 1 To close - 1
                Dim c As Char = text(i)
                If c = "("c Then depth += 1
                If c = ")"c Then depth -= 1
                If c = ","c AndAlso depth = 0 Then
                    defs.Add(text.Substring(startAt, i - startAt).Trim())
                    startAt = i + 1
                End If
            Next
            defs.Add(text.Substring(startAt, close - startAt).Trim())
            Dim found As Boolean = False
            For k As Integer = 0 To defs.Count - 1
                Dim m As Match = Regex.Match(defs(k), "^(\[[^\]]+\]|""[^""]+""|`[^`]+`|\S+)\s*(.*)$", RegexOptions.Singleline)
                Dim nm As String = m.Groups(1).Value.Trim("["c, "]"c, """"c, "`"c)
                If String.Equals(nm, column, StringComparison.OrdinalIgnoreCase) Then
                    defs(k) = newDef(nm, m.Groups(2).Value)
                    found = True
                    Exit For
                End If
            Next
            If Not found Then Throw New OleDbException("The field '" & column & "' does not exist in table '" & table & "'.")
            Dim indexes As New List(Of String)
            Using cmd As SqliteCommand = link.Conn.CreateCommand()
                cmd.CommandText = "SELECT sql FROM sqlite_master WHERE type='index' AND tbl_name=? AND sql IS NOT NULL"
                cmd.Parameters.Add(New SqliteParameter With {.Value = realName})
                Using r As SqliteDataReader = cmd.ExecuteReader()
                    While r.Read()
                        indexes.Add(r.GetString(0))
                    End While
                End Using
            End Using
            Dim tmp As String = QuoteName(realName & "__rebuild")
            link.Exec("PRAGMA legacy_alter_table=ON")
            Try
                link.Exec("CREATE TABLE " & tmp & " (" & String.Join(", ", defs) & ")")
                ' Rows are copied unchanged into the new definition, with only SQLite's column
                ' affinity applied, while Access ALTER COLUMN converts each value to the new type.
                link.Exec("INSERT INTO " & tmp & " SELECT * FROM " & QuoteName(realName))
                link.Exec("DROP TABLE " & QuoteName(realName))
                link.Exec("ALTER TABLE " & tmp & " RENAME TO " & QuoteName(realName))
                For Each ix As String In indexes
                    link.Exec(ix)
                Next
            Finally
                link.Exec("PRAGMA legacy_alter_table=OFF")
            End Try
        End Sub

    End Class

End Namespace
