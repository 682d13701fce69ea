''' <summary>
''' Maps rows of the table held in `_tablename`, each with an integer id and a `bezeichnung` text
''' column, onto objects whose `name` field holds that text. Instance methods (`insert`, `update`,
''' `retrieveByName` and the inherited `retrieve`) run through the `session` property. That property
''' uses a session set with `ConnectToSession` while one is set, and the class's own `_session`
''' otherwise. The shared `retrieveList` and `removeAll` always use `_session`. Failures are caught
''' rather than thrown: each method aborts the pending statement on the session and records the
''' exception message in the error fields.
''' </summary>
Friend Class CServiceGroupData

    Inherits CDbSessionObject

    Public name As String

    ''' <summary>
    ''' Shared by every instance, so connecting one session redirects the instance methods of all
    ''' objects of this class until `DisconnectFromSession` sets it back to Nothing.
    ''' </summary>
    Friend Shared _connectedSession As CDbSession = Nothing
    Friend Shared _session As New CDbSession("service")
    Friend Shared _tablename As String = "dienstleistung_typ_lu"

    Public Shared Sub ConnectToSession(ByRef sess As calrodex.CDbSession)

        _connectedSession = sess
    End Sub

    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub

    Protected Overrides ReadOnly Property tablename As String
        Get
            Return _tablename
        End Get

    End Property

    Protected Overrides ReadOnly Property session() As CDbSession
        Get
            If (_connectedSession IsNot Nothing) Then
                Return _connectedSession
            Else
                Return _session
            End If
        End Get
    End Property

    Public Sub New()
        clear()
    End Sub

    ''' <summary>
    ''' `clear` runs before `id` is set, so `name` and the error state are reset before `retrieve`
    ''' fills them from the row with that id.
    ''' </summary>
    Public Sub New(ByVal _id As Integer)

        clear()

        id = _id
        retrieve()

    End Sub

    Public Overrides Sub clear()

        name = ""

        hasError = False
        errMessage = ""

    End Sub


    ''' <summary>
    ''' Both the column name and the field name are accepted, so `"bezeichnung"` and `"name"` both
    ''' set `name`; any other field name is ignored.
    ''' </summary>
    Public Overrides Sub SetValue(fieldName As String, value As Object, Optional onlyCheck As Boolean = False)
        Select Case fieldName
            Case "bezeichnung", "name"
                name = value
        End Select

    End Sub

    Public Overrides Function GetValue(fieldName As String) As Object

        ' An unknown field name returns an empty string rather than Nothing.
        Dim val As Object = ""
        Select Case fieldName
            Case "bezeichnung", "name"
                val = name
        End Select
        Return val
    End Function

    Public Sub insert()

        hasError = False

        Try

            With session
                .PrepareSelect(String.Format("INSERT INTO {0} (bezeichnung) VALUES (@p1)", tablename))
                .AddParam("bezeichnung", name)

                .ExecuteSelect()
                ' The new row's id comes from the session's `GetId` after execution; if an
                ' exception occurs first, `id` keeps its previous value.
                id = .GetId
                .FinishSelect()

            End With

        Catch ex As Exception

            session.AbortSelect()
            hasError = True
            errMessage = ex.Message

        End Try

    End Sub

    Public Overrides Sub readData(ByRef sess As CDbSession)

        With sess
            id = .Value("id", System.Data.DbType.Int32)
            name = .Value("bezeichnung", System.Data.DbType.AnsiString)


        End With

    End Sub

    ''' <summary>
    ''' Looks up by the current `name` value. If no row matches, `id` and `name` stay as they were
    ''' and `hasError` remains False.
    ''' </summary>
    Public Overloads Sub retrieveByName()

        hasError = False

        With session

            Try

                .PrepareSelect(String.Format("SELECT * FROM {0} WHERE (bezeichnung = @param)", tablename))
                .AddParam("bezeichnung", name)

                If (.ExecuteSelect()) Then
                    If (.Read()) Then
                        id = .Value("id", System.Data.DbType.Int32)
                        name = .Value("bezeichnung", System.Data.DbType.AnsiString)
                    End If
                End If

                .FinishSelect()

            Catch ex As Exception

                .AbortSelect()

                hasError = True
                errMessage = ex.Message

            End Try

        End With

    End Sub

    Public Overloads Shared Function retrieveList(Optional orderByField As String = "") As List(Of CServiceGroupData)

        Dim list As List(Of CServiceGroupData) = Nothing
        _hasError = False
        Dim art As CServiceGroupData = Nothing

        ' Any character outside letters, digits, underscore, dot, comma and space drops the
        ' ordering. For example, `"bezeichnung DESC"` passes unchanged, while `"id;x"` becomes
        ' `""`, so no ORDER BY clause is added.
        If orderByField Like "*[!A-Za-z0-9_., ]*" Then
            orderByField = ""
        End If

        With _session

            Try

                .PrepareSelect(String.Format("SELECT * FROM {0}{1}", _tablename, IIf(orderByField <> "", " ORDER BY " & orderByField, "")))

                ' If `ExecuteSelect` returns False, `list` stays Nothing and the caller receives
                ' Nothing rather than an empty list.
                If (.ExecuteSelect()) Then

                    list = New List(Of CServiceGroupData)

                    Do While (.Read())
                        art = New CServiceGroupData
                        art.id = .Value("id", System.Data.DbType.Int32)
                        art.name = .Value("bezeichnung", System.Data.DbType.AnsiString)
                        list.Add(art)
                    Loop

                End If
                .FinishSelect()

            Catch ex As Exception

                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message

                ' After a failure part-way through reading, the caller gets an empty list instead
                ' of a partial one; a failure before the list exists still yields Nothing.
                If (list IsNot Nothing) Then
                    list.Clear()
                End If

            End Try

        End With

        Return list

    End Function

    Public Sub update()

        hasError = False

        With session

            Try

                .PrepareSelect(String.Format("UPDATE {0} SET bezeichnung=@p1 WHERE id=@p2", tablename))
                .AddParam("bezeichnung", name)
                ' The id is bound as Int32 with the original row version, so the WHERE clause
                ' selects the stored row to overwrite.
                .AddParam("id", id, System.Data.DbType.Int32, DataRowVersion.Original)
                .ExecuteSelect()
                .FinishSelect()

            Catch ex As Exception
                .AbortSelect()
                hasError = True
                errMessage = ex.Message

            End Try

        End With

    End Sub

    Public Overloads Shared Sub removeAll()
        _hasError = False

        With _session
            Try
                ' There is no WHERE clause, so every row of the table is deleted.
                .PrepareSelect("DELETE FROM " & _tablename)
                .ExecuteSelect()
                .FinishSelect()

            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
            End Try

        End With

    End Sub

End Class
