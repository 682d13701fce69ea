' Wraps one OleDb database file: it keeps the connection string, internal name, file name,
' required schema version and an optionally encrypted password, and hands out connections with the
' password inserted. The constructor reads the current version through a CVersion built on a fresh
' connection, so all fields, the password included, must be set first. checkForDBUpdate compares
' that version with the required one. When CVersion.Equal yields 1, it runs CVersionUpdate and
' writes the new version back.
Imports System.Data.OleDb

Public NotInheritable Class CDatabase
    Protected _ConnectionString, _InternalName, _Filename As String

    Protected _Version As CVersion
    Protected _reqVer As String

    Dim __pwd As String

    ''' <summary>
    ''' Decrypts the stored password on each read with a CCryptWrapper keyed by the current year as
    ''' text. An empty stored value gives an empty password and skips decryption.
    ''' </summary>
    Private ReadOnly Property pwd() As String
        Get
            Dim _pwd_result__ As String = ""

            If __pwd <> String.Empty Then
                Dim dcr As New CCryptWrapper(Now.Year.ToString)
                _pwd_result__ = dcr.DecryptData(__pwd)
            End If

            Return _pwd_result__
        End Get
    End Property

    Public Sub New(_connString As String, _name As String, _filename_ As String, _requiredVersion As String, Optional _pwd_ As String = "")
        ConnectionString = _connString
        InternalName = _name
        FileName = _filename_
        RequiredVersion = _requiredVersion
        ' The password has to be stored before the next line, because GetConnection reads it to
        ' build the connection that CVersion uses.
        __pwd = _pwd_

        _Version = New CVersion(GetConnection(), Nothing)
    End Sub

    ''' <summary>
    ''' Updates required database
    ''' @Return false if error occurred
    ''' </summary>
    Friend Function checkForDBUpdate() As Boolean
        ' Returns True unless an update was attempted and failed. A result of -1 from Equal, or
        ' any other result, leaves the database untouched and still counts as success.
        Dim rv As Boolean = True

        If Not (RequiredVersion = Str) Then

            Select Case _Version.Equal(RequiredVersion)
                Case -1 ' Zu kleine Programmversion
                Case 1  ' Unbearbeitete DB
                    ' The updater gets its own new connection plus the current and target version
                    ' strings. The in-memory version is set and persisted only after
                    ' EvolveDatabase succeeds, so a failed update keeps the old version.
                    Dim dbUpdater As CVersionUpdate = New CVersionUpdate(GetConnection(), InternalName, _Version.Str(), RequiredVersion)
                    If dbUpdater.EvolveDatabase() Then
                        _Version.Str = RequiredVersion
                        _Version.UpdateVersion()
                    Else
                        rv = False
                    End If
                Case Else
                    'ok.. keine Sonderbehandlung

            End Select
        End If

        Return rv
    End Function

    ''' <summary>
    ''' Builds a new, unopened connection from the stored string on each call. The caller owns it
    ''' and must open and dispose it.
    ''' </summary>
    Public Function GetConnection() As OleDbConnection
        Dim connStrB As OleDbConnectionStringBuilder = New OleDbConnectionStringBuilder(_ConnectionString)
        Dim wpwd As String = pwd ' Optimized hack.. do not call the property more than once

        If wpwd <> "" Then
            connStrB("Jet OLEDB:Database Password") = wpwd
        End If

        Dim conn As New OleDbConnection(connStrB.ConnectionString)
        Return conn
    End Function

    ''' <summary>
    ''' Adds the decrypted password to the given connection's own string rather than the stored one.
    ''' Without a password the string is written back unchanged.
    ''' </summary>
    Public Sub UnlockConnection(ByRef con As OleDbConnection)
        Dim connStrB As OleDbConnectionStringBuilder = New OleDbConnectionStringBuilder(con.ConnectionString)
        Dim wpwd As String = pwd ' Optimized hack.. do not call the property more than once

        If wpwd <> "" Then
            connStrB("Jet OLEDB:Database Password") = wpwd
        End If

        con.ConnectionString = connStrB.ConnectionString
    End Sub

    Friend ReadOnly Property Str() As String
        Get
            Return _Version.Str
        End Get
    End Property

    Friend Property RequiredVersion() As String
        Get
            Return _reqVer
        End Get
        Set(value As String)
            _reqVer = value
        End Set
    End Property

    Public Property ConnectionString() As String
        Get
            ' The getter adds the password key when a password exists, while the setter stores the
            ' raw value, so reading back after setting can give a different string.
            If pwd <> "" Then
                Dim connStrB As OleDbConnectionStringBuilder = New OleDbConnectionStringBuilder(_ConnectionString)
                Dim wpwd As String = pwd ' Optimized hack.. do not call the property more than once
                If wpwd <> "" Then
                    connStrB("Jet OLEDB:Database Password") = wpwd
                End If
                Return connStrB.ConnectionString
            Else
                Return _ConnectionString
            End If
        End Get
        Set(value As String)
            _ConnectionString = value
        End Set
    End Property

    Public Property InternalName() As String
        Get
            Return _InternalName
        End Get
        Set(value As String)
            _InternalName = value
        End Set
    End Property

    Public Property FileName() As String
        Get
            Return _Filename
        End Get
        Set(value As String)
            _Filename = value
        End Set
    End Property
End Class
