' Migrates user groups and user rights one step per call: SchemaUpdate rebuilds the group table
' with translation columns, and DataUpdate adds or edits rights through CUserRightsData for data
' versions 1000 to 1003. Each method picks its step from the existing version and calls IncPatch
' only when the step returns True, so the caller repeats the calls up to the required version.
' Every step catches its exceptions and returns False.
Imports ADOX

Public Class CUserUpdater
    Inherits CUpdaterGeneric

    Public Sub New(ByVal exVer As CVersion, ByVal reqVer As CVersion)
        MyBase.New(exVer, reqVer)
    End Sub
    Public Overrides Function DataUpdate() As Boolean
        Dim rv As Boolean = True
        ' Each guard compares the required data version with the current one rather than the next,
        ' so with data at 1001 and required 1001, userdata1001to1002 still runs and the version
        ' advances.
        Select Case existingVerData.Int()
            Case 1000
                If requiredVerData.Int >= 1000 Then
                    rv = userdata1000to1001()
                End If
            Case 1001
                If requiredVerData.Int >= 1001 Then
                    rv = userdata1001to1002()
                End If
            Case 1002
                If requiredVerData.Int >= 1002 Then
                    rv = userdata1002to1003()
                End If
            Case 1003
                If requiredVerData.Int >= 1003 Then
                    rv = userdata1003to1004()
                End If

        End Select
        If rv Then
            existingVerData.IncPatch()
        End If
        Return rv
    End Function

    Public Overrides Function SchemaUpdate() As Boolean
        Dim retVal As Boolean = True

        Select Case existingVer.Int
            Case 1000
                If (requiredVer.Int >= 1001) Then
                    retVal = user1000to1001()
                End If

        End Select


        If retVal Then
            existingVer.IncPatch()
        End If
        Return retVal

    End Function

    ''' <summary>
    ''' Reads the groups before renaming group to oldGroup, builds a new table whose id is a plain
    ''' LONG key, and reinserts the groups with translation ids 1, 2, 3 in list order. It then adds
    ''' group 99 and drops oldGroup. With three groups, l ends at 4 and group 99 gets translation id
    ''' "5".
    ''' </summary>
    Private Function user1000to1001() As Boolean
        Dim retVal As Boolean = True

        Try
            Dim session As CDbSession = CUserGroupData._session

            'New Table
            Dim groupList As List(Of CDbSessionObject) = CUserGroupData.retrieveList("")
            session.RenameTable("group", "oldGroup")

            ' The name is bracketed because GROUP is an SQL keyword.
            retVal = session.AddTable("[group]", "id LONG CONSTRAINT [id] PRIMARY KEY, bezeichnung TEXT(50)")

            If retVal Then

                Dim columns(1) As CAdoCol

                columns(0) = New CAdoCol("translation_id", DbType.AnsiString, , , , 10, True, True)
                columns(1) = New CAdoCol("translation_table", DbType.AnsiString, , , , 20, True, True)

                session.AddColumnsToTable("[group]", columns)

                Dim l As Integer = 1
                For Each group As CUserGroupData In groupList
                    group.translation_id = CStr(l)
                    l = l + 1
                    group.translation_table = "user.cfg"

                    group.insert()
                Next
                Dim grp As New CUserGroupData
                grp.id = 99
                grp.name = "Freier Zugang"
                grp.translation_id = CStr(l + 1)
                grp.translation_table = "user.cfg"

                grp.insert()

                ' oldGroup is dropped only when the new table was created.
                session.DeleteTable("oldGroup")
            End If
        Catch ex As Exception
            retVal = False
        End Try
        Return retVal
    End Function


    ''' <summary>
    ''' Adds two rights and edits the existing rights with ids 2, 3 and 4 in place. An exception
    ''' part way through keeps the earlier changes and returns False.
    ''' </summary>
    Private Function userdata1000to1001() As Boolean
        Dim rv As Boolean = True
        Try
            CUserRightsData.addNew("Kassenbuch", 2, "journal")

            CUserRightsData.addNew("Kundenkartei", 99, "customer")

            Dim userRights As New CUserRightsData(2)
            userRights.group = 99
            userRights.update()

            userRights = New CUserRightsData(3)
            userRights.name = "Protokoll"
            userRights.intern = "protocol"
            userRights.update()


            userRights = New CUserRightsData(4)
            userRights.group = 99
            userRights.update()

        Catch ex As Exception
            rv = False
        End Try
        Return rv
    End Function

    Private Function userdata1001to1002() As Boolean
        'User Rights Update
        Dim rv As Boolean = True
        Try
            'Eintrag: Beschreibung,group, intern

            'Marketing
            CUserRightsData.addNew("Marketing", 99, "marketing")

            'Mail
            CUserRightsData.addNew("E-Mail", 99, "email")

            'Auswertungen
            CUserRightsData.addNew("Auswertungen", 2, "statistics")

            'Listen
            CUserRightsData.addNew("Listen", 2, "lists")

        Catch ex As Exception
            rv = False
        End Try
        Return rv
    End Function
    Private Function userdata1002to1003() As Boolean
        'User Rights Update
        Dim rv As Boolean = True
        Try
            CUserRightsData.addNew("Geldtasche", 2, "transferaccount")

        Catch ex As Exception
            rv = False
        End Try
        Return rv
    End Function

    ''' <summary>
    ''' Adds the statistics right only when it is missing, taking an id of 0 after
    ''' retrieveByInternalName as not found. If the row right after transferaccount has the same
    ''' internal name, for example ids 12 and 13 both transferaccount, row 13 is renamed to
    ''' statistics instead of a row being added.
    ''' </summary>
    Private Function userdata1003to1004() As Boolean
        'User Rights Update
        Dim rv As Boolean = True
        Try
            'Eintrag: Beschreibung,group, intern

            Dim cur As New CUserRightsData
            'habe ich schon? 
            cur.retrieveByInternalName("statistics")

            If cur.id = 0 Then
                cur.retrieveByInternalName("transferaccount")
                Dim hi As New CUserRightsData(cur.id + 1)
                If hi.intern = cur.intern Then
                    hi.intern = "statistics"
                    hi.name = "Auswertungen"
                    hi.update()
                Else
                    CUserRightsData.addNew("Auswertungen", 2, "statistics")
                End If
            End If
        Catch ex As Exception
            rv = False
        End Try
        Return rv
    End Function

End Class
