Imports System.Data.OleDb

Public Class CVersion
    Inherits CDbObjectGeneric

    Public main As Integer
    Public major As Integer
    Public minor As Integer
    Public patch As Integer
    ''' <summary>
    ''' Row key of the stored version; it stays 0 until RetrieveVersion finds a row or CreateVersion
    ''' inserts one.
    ''' </summary>
    Public id As Integer

    Public Sub New()
        main = 0 : major = 0 : minor = 0 : patch = 0
    End Sub
    Public Sub New(_version As String)
        Me.Str = _version
    End Sub
    Public Sub New(_version As Integer)
        Me.Int = _version
    End Sub
    Public Sub New(_main As Integer, _major As Integer, _minor As Integer, _patch As Integer)
        main = _main : major = _major : minor = _minor : patch = _patch
    End Sub
    Public Sub New(ver As CVersion)
        main = ver.main : major = ver.major : minor = ver.minor : patch = ver.patch
    End Sub
    Public Overrides Function ToString() As String
        Return Me.Str
    End Function
    Public Property Str As String
        Get
            Return main.ToString & "." & major.ToString & "." & minor.ToString & "." & patch.ToString
        End Get
        Set(value As String)
            Dim ar() As String = value.Split(".")
            If ar.Length = 4 Then
                main = Val(ar(0))
                major = Val(ar(1))
                minor = Val(ar(2))
                patch = Val(ar(3))
            End If
        End Set
    End Property
    Public Property Int As Integer
        Get
            Return main * 1000 + major * 100 + minor * 10 + patch
        End Get
        Set(value As Integer)
            ' Unpacks by integer division and remainder: 1234 gives main 1, rest 234, major 2,
            ' rest 34, minor 3, patch 4.
            main = value \ 1000 : value = value - main * 1000
            major = value \ 100 : value = value - major * 100
            minor = value \ 10 : patch = value - minor * 10
        End Set
    End Property
    Friend ReadOnly Property IsCorrect As Boolean
        Get
            ' A version counts only if it has a database row and main is at least 1.
            Return IIf(id > 0 And main > 0, True, False)
        End Get
    End Property
    Public Sub New(_connection As OleDbConnection, Optional _transaction As OleDbTransaction = Nothing)
        connection = _connection : transaction = _transaction
        Initialize()
        Dim retrieved As Boolean = RetrieveVersion()
        ' das sollte sinnvoll nur einmal aktiviert werden
        If retrieved And Not IsCorrect Then
            main = 1
            CreateVersion()
        End If
    End Sub
    Public Sub Initialize()
        main = 0 : major = 0 : minor = 0 : patch = 0 : id = 0
    End Sub
    Private Function RetrieveVersion() As Boolean
        Try
            PrepareSelect("SELECT * FROM version")
            If ExecuteSelect() Then
                ' Only the first row returned is read; with no row the fields keep their cleared
                ' values and the result is still True.
                If Read() Then
                    main = Value("main", "Int32")
                    major = Value("major", "Int32")
                    minor = Value("minor", "Int32")
                    patch = Value("patch", "Int32")
                    id = Value("id", "Int32")
                End If
            End If
            FinishSelect()
            Return True
        Catch ex As Exception
            AbortSelect()
            Return False
        End Try
    End Function
    Private Function CreateVersion() As Boolean
        Try
            PrepareSelect("INSERT INTO version (main, major, minor, patch) VALUES (@p1, @p2, @p3, @p4)")
            ' OleDb binds parameters by position, so the AddParam order must match the order of
            ' the @p placeholders; in the update, id comes fifth for the WHERE clause.
            AddParam("main", main, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("major", major, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("minor", minor, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("patch", patch, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            ExecuteSelect()
            ' Keeps the key of the row just inserted so that later UpdateVersion calls target it.
            id = GetId()
            CreateVersion = True
            FinishSelect()
        Catch ex As Exception
            AbortSelect()
            ' Resets all parts and id, which also undoes the main = 1 set by the constructor.
            Initialize()
            Return False
        End Try
    End Function
    Friend Function UpdateVersion() As Boolean
        Try
            PrepareSelect("UPDATE version SET main=@p1, major=@p2, minor=@p3, patch=@p4 WHERE id=@p5")
            AddParam("main", main, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("major", major, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("minor", minor, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("patch", patch, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("id", id, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            ExecuteSelect()
            FinishSelect()
            Return True
        Catch ex As Exception
            AbortSelect()
            Return False
        End Try
    End Function
    Private Function Hash(m1 As Integer, m2 As Integer, m3 As Integer, m4 As Integer) As Long
        Return m1 * 100000000 + m2 * 1000000 + m3 * 1000 + m4
    End Function
    ''' <summary>
    ''' Compares a dotted string with this instance; an empty string or one without four parts
    ''' returns -1, the same as an older version.
    ''' </summary>
    Friend Function Equal(otherVersionString As String) As Integer
        ' 0: version identisch...
        ' 1: otherVersion ist aktuelerl
        ' -1: otherversion ist älter als Version
        Dim otherMain As Integer, otherMajor As Integer, otherMinor As Integer, otherPatch As Integer

        Dim erg As Integer = -1
        If otherVersionString <> "" Then
            Dim ar() As String = otherVersionString.Split(".")
            If ar.Length = 4 Then
                otherMain = Val(ar(0))
                otherMajor = Val(ar(1))
                otherMinor = Val(ar(2))
                otherPatch = Val(ar(3))
                If otherMain = main And otherMajor = major And otherMinor = minor And otherPatch = patch Then
                    erg = 0
                Else
                    If Hash(otherMain, otherMajor, otherMinor, otherPatch) > Hash(main, major, minor, patch) Then
                        erg = 1
                    Else
                        erg = -1
                    End If
                End If
            End If
        End If
        Return erg
    End Function
    Friend Function UpdateSchema(oldVersion As String) As Boolean
        Return True
    End Function
    Friend Sub IncPatch()
        patch += 1
    End Sub
    Friend Sub IncMinor()
        minor += 1
        patch = 0
    End Sub
    Friend Sub IncMajor()
        major += 1
        minor = 0
        patch = 0
    End Sub
    Friend Sub IncMain()
        main += 1
        major = 0
        minor = 0
        patch = 0
    End Sub
End Class
