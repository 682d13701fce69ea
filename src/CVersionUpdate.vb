' Brings one named area of the database from its stored version to a required version by passing
' both versions to an updater object for that area. EvolveDatabase picks the updater from the
' internal name. EvolveDB then runs schema steps and after them data steps until each reaches its
' required version or a step fails. SetPassword separately reopens the database exclusively to set
' a new password.
Imports System.Data
Imports System.Data.OleDb

Public Class CVersionUpdate
    Inherits CDbObjectGeneric
    Private internalName As String
    Private existingVer As CVersion
    Private requiredVer As CVersion
    ''' <summary>
    ''' Datenbank auf eine neuere Version upgraden
    ''' Datenbankänderungen und ggfls. Datenkonvertierungen werden durchgeführt
    ''' </summary>
    Public Sub New(_connection As OleDbConnection, _internalName As String, _existingVersion As String, _requiredVersion As String)
        connection = _connection : transaction = Nothing
        internalName = _internalName
        ' A string without four dot-separated parts becomes 0.0.0.0.
        existingVer = New CVersion(_existingVersion)
        requiredVer = New CVersion(_requiredVersion)
    End Sub
    Public Function EvolveDatabase() As Boolean
        Dim erg As Boolean = True
        Try
            ' An unknown name falls through to Case Else, and the result stays True.
            Select Case internalName
                Case "kunde"
                    ' Code-Änderungen in Kundentabelle
                    erg = EvolveDB(New CCustomerUpdater(existingVer, requiredVer))
                Case "artikel"
                    ' Code-Änderungen in Artikeltabelle
                    erg = EvolveDB(New CArticleUpdater(existingVer, requiredVer))
                Case "service"
                    erg = EvolveDB(New CServiceUpdater(existingVer, requiredVer))
                Case "rechnung"
                    erg = EvolveDB(New CCreditUpdater(existingVer, requiredVer))
                Case "mitarbeiter"
                    erg = EvolveDB(New CEmployeeUpdater(existingVer, requiredVer))
                Case "system"
                    erg = EvolveDB(New CSystemUpdater(existingVer, requiredVer))
                Case "templates"
                    erg = EvolveDB(New CTemplateUpdater(existingVer, requiredVer))
                Case "termin"
                    erg = EvolveDB(New CScheduleUpdater(existingVer, requiredVer))
                Case "user"
                    erg = EvolveDB(New CUserUpdater(existingVer, requiredVer))
                Case "company"
                    erg = EvolveDB(New CPABUpdater(existingVer, requiredVer))
                Case "bonus"
                    erg = EvolveDB(New CBonusUpdater(existingVer, requiredVer))
                Case "coupon"
                    erg = EvolveDB(New CCouponUpdater(existingVer, requiredVer))
                Case "config"
                    erg = EvolveDB(New CConfigurationUpdater(existingVer, requiredVer))
                Case Else
            End Select
        Catch ex As Exception
            ' An exception from building or running an updater becomes False instead of
            ' propagating.
            erg = False
        End Try
        Return erg
    End Function
    Private Function EvolveDB(updater As CUpdaterGeneric) As Boolean
        Dim erg As Boolean = True
        With updater
            ' Each SchemaUpdate call must raise existingVersion or return False, or this loop does
            ' not end; the data loop below is skipped once erg is False.
            While .existingVersion.Int < .requiredVersion.Int And erg
                erg = .SchemaUpdate()
            End While
            While .existingVersionForData.Int < .requiredVersionForData.Int And erg
                erg = erg And .DataUpdate()
            End While
            If erg Then
                ' Only after full success is existingVer replaced by the updater's version.
                existingVer = .existingVersion
            End If
        End With
        Return erg
    End Function
    Friend Function SetPassword(ConStr As String, newpassword As String) As Boolean
        Dim erg As Boolean = True
        Try
            Dim Crypter As New CCryptWrapper(Now.Year.ToString)
            ' The Mode setting denies other readers and writers, giving the exclusive access that
            ' changing the password needs.
            _conn.ConnectionString = ConStr & ";Mode=Share Deny Read|Share Deny Write;"
            OpenConnection()
            ' In Jet SQL the form is ALTER DATABASE PASSWORD new old, and NULL as the old value
            ' means the database had no password before.
            PrepareSelect("ALTER DATABASE PASSWORD [" & newpassword & "] NULL")
            ExecuteSelect()
            FinishSelect()
            CloseConnection()
        Catch ex As Exception
            erg = False
            If _conn.State <> ConnectionState.Closed Then CloseConnection()
        End Try
        Return erg
    End Function
End Class
