''' <summary>
''' Applies configuration updates that depend on the version. DataUpdate picks a migration step by
''' the existing version number and increments that version's patch on success. SchemaUpdate
''' performs no step for any version and only increments the patch. The 1001 step adds two integer
''' columns to the quickaccess table between one Begin and Finish on the session.
''' </summary>
Public Class CConfigurationUpdater
    Inherits CUpdaterGeneric

    'constructor, wird bei updatestart aufgerufen und erhält die versionen angefangen bei welcher ein update benötigt wird 
    Public Sub New(ByVal exVer As CVersion, ByVal reqVer As CVersion)
        MyBase.New(exVer, reqVer)
    End Sub

    Public Overrides Function DataUpdate() As Boolean
        Dim retVal As Boolean = True
        Select Case existingVerData.Int
            Case 1000 'software bis einschl 2.6 release
                retVal = MigrateRegistryData()
            Case 1001 '2.7 release
                'schema update 1002
                If requiredVerData.Int >= 1002 Then
                    retVal = configSchema1001to1002()
                End If
            Case Else
        End Select

        ' A failed step leaves the version unchanged.
        If retVal Then existingVerData.IncPatch()
        Return retVal
    End Function

    Public Overrides Function SchemaUpdate() As Boolean
        Dim retVal As Boolean = True
        Select Case existingVerData.Int
            Case 1000
            Case Else
        End Select
        If retVal Then existingVer.IncPatch()
        Return retVal
    End Function

    Private Function MigrateRegistryData() As Boolean
        Return True
    End Function

    Private Function configSchema1001to1002() As Boolean
        'add two columns to quickaccess table
        Dim retVal As Boolean = True
        Dim DB = CQuickAccess._session
        DB.Begin()
        Dim acol As New CAdoCol("color", DbType.Int32, False, False, False, 0, False, False, 0, False, Nothing)
        retVal = DB.AddColumnToTable("quickaccess", acol)
        Dim acol2 As New CAdoCol("textColor", DbType.Int32, False, False, False, 0, False, False, 0, False, Nothing)
        ' And combines both results, so one failing column makes the step return False; Finish is
        ' still called either way.
        retVal = retVal And DB.AddColumnToTable("quickaccess", acol2)
        DB.Finish()
        Return retVal
    End Function
End Class
