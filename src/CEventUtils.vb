' Loads plug-in DLLs from the program directory and keeps them by name, and also defines a
' database-backed record for premium actions. A plug-in file must end in "plugin.dll" and contain
' a type named "<assembly name>.Plugin" that implements the plug-in interface. A plug-in is
' registered only after its InitPlugin call succeeds, and it then gets the global progress bar
' callbacks; callers can later ask which plug-ins realize a given function. CPremiumAction maps
' its fields to table columns through SetValue/GetValue and readData, and reads and writes through
' a shared session: a connected session if one is set, otherwise a default "bonus" session.
' Database failures set hasError/errMessage instead of being thrown.
Imports System.IO
Imports salonpilot.CCustomer
Imports DevExpress.XtraScheduler

Public Class CPlugInConnector
    ''' <summary>
    ''' Plug-ins keyed by their PluginName; pluginNames keeps the load order that
    ''' GetPluginsForFunction iterates in.
    ''' </summary>
    Private Shared plugins As New Dictionary(Of String, SalonpilotPluginInterface.IPluginInterface)
    Private Shared pluginNames As New List(Of String)

    Public Shared Function LoadPlugIn(ByVal strFile As String) As SalonpilotPluginInterface.IPluginInterface
        ' LoadFile and GetType run outside the Try, so a file that is not a loadable assembly
        ' throws to the caller. A missing Plugin type gives Nothing, which IsAssignableFrom
        ' rejects, so the function returns Nothing.
        Dim pluginAssembly As Reflection.Assembly = Reflection.Assembly.LoadFile(strFile)
        Dim pluginType As Type = pluginAssembly.GetType(pluginAssembly.GetName().Name + ".Plugin")
        Dim typeIsIPluginInterface As Boolean = GetType(SalonpilotPluginInterface.IPluginInterface).IsAssignableFrom(pluginType)

        Try
            If typeIsIPluginInterface Then
                ' CreateInstance needs a public parameterless constructor; any failure here is
                ' swallowed and the function returns Nothing.
                Dim pluginInterface As SalonpilotPluginInterface.IPluginInterface = Activator.CreateInstance(pluginType)
                If Not pluginInterface Is Nothing Then
                    Return pluginInterface
                End If
            End If
        Catch ex As Exception
        End Try

        Return Nothing
    End Function

    Public Shared Sub LoadAllPlugins()
        Dim fileinfos As New List(Of IO.FileInfo)
        Dim fileinfo As IO.FileInfo
        Dim path As String = CApplicationManager.ProgramDirectory
        ' The search pattern keeps only files whose names end in "plugin.dll", such as
        ' "smsplugin.dll".
        Dim filePaths = Directory.GetFiles(path, "*plugin.dll")
        For Each filePath As String In filePaths
            fileinfo = New FileInfo(filePath)
            ' GetFiles with a three-letter extension pattern also matches longer extensions such
            ' as ".dllx", so the extension is checked again here.
            If fileinfo.Extension = ".dll" Then
                Try
                    Dim pluginInterface = LoadPlugIn(fileinfo.FullName)
                    ' If LoadPlugIn returned Nothing, this access throws, and the Catch below
                    ' skips the file.
                    Dim sName = pluginInterface.PluginName
                    If Not sName = "" Then
                        If pluginInterface.InitPlugin Then
                            ' A second plug-in with a name already in use makes Add throw before
                            ' pluginNames.Add runs, so only the first one is kept. Its InitPlugin
                            ' has still run.
                            plugins.Add(sName, pluginInterface)
                            pluginNames.Add(sName)

                            pluginInterface.ConnectProgressBar(AddressOf CGlobalProgressBar.Init,
                                                               AddressOf CGlobalProgressBar.HideProgress,
                                                               AddressOf CGlobalProgressBar.SetProgress,
                                                               AddressOf CGlobalProgressBar.IncreaseProgress,
                                                               AddressOf CGlobalProgressBar.comment)
                        End If
                    End If
                Catch ex As Exception

                End Try
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns Nothing, not an empty list, when no plug-ins are loaded or none realizes the
    ''' function, so callers must test for Nothing. A plug-in whose IsFunctionRealized throws is
    ''' left out.
    ''' </summary>
    Public Shared Function GetPluginsForFunction(realizedFunction As String) As List(Of SalonpilotPluginInterface.IPluginInterface)
        Dim plugInterface As SalonpilotPluginInterface.IPluginInterface = Nothing
        Dim result As List(Of SalonpilotPluginInterface.IPluginInterface) = Nothing

        If pluginNames.Count > 0 Then
            result = New List(Of SalonpilotPluginInterface.IPluginInterface)
            For Each pName As String In pluginNames
                Try
                    plugInterface = plugins(pName)
                    If Not plugInterface Is Nothing Then
                        If plugInterface.IsFunctionRealized(realizedFunction) Then
                            result.Add(plugInterface)
                        End If
                    End If
                    plugInterface = Nothing
                Catch ex As Exception
                    plugInterface = Nothing
                End Try
            Next
            If result.Count > 0 Then
                Return result
            End If
        End If

        Return Nothing
    End Function
End Class

Public Class CPremiumAction
    Inherits CDbSessionObject

    ''' <summary>
    ''' Held in the columns bezeichnung, beschreibung, valid_from, valid_to and agency;
    ''' SetValue/GetValue use "agency_UID" for the agency.
    ''' </summary>
    Public name, description As String
    Public validFrom, validTo As Date
    Public agencyUID As String

    ''' <summary>
    ''' Shared by all instances; while it is set, it replaces the default session for every read and
    ''' write.
    ''' </summary>
    Friend Shared _connectedSession As CDbSession = Nothing

    Protected Shared _tablename As String = "premiumaction"
    Protected Shared __session As CDbSession = New CDbSession("bonus")

    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub
    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub
    ''' <summary>
    ''' Picks the session that all the static and instance database methods use.
    ''' </summary>
    Friend Shared ReadOnly Property _session() As CDbSession
        Get
            If Not _connectedSession Is Nothing Then
                Return _connectedSession
            Else
                Return __session
            End If
        End Get
    End Property
    Protected Overrides ReadOnly Property session() As CDbSession
        Get
            Return _session
        End Get
    End Property
    Protected Overrides ReadOnly Property tablename() As String
        Get
            Return _tablename
        End Get
    End Property

    Sub New()
        clear()
    End Sub
    Sub New(_id As Integer)
        clear()
        id = _id
        retrieve()
    End Sub

    ''' <summary>
    ''' Nothing as a Date is Date.MinValue; ToString treats a validTo with that value as an
    ''' open-ended range.
    ''' </summary>
    Public Overrides Sub clear()
        name = ""
        description = ""
        validFrom = Nothing
        validTo = Nothing
        agencyUID = ""
        hasError = False
        errMessage = ""
    End Sub

    ''' <summary>
    ''' Unknown field names are ignored, and "id" is not handled, although GetValue returns it.
    ''' </summary>
    Public Overrides Sub SetValue(fieldName As String, _value As Object, Optional onlyCheck As Boolean = False)
        Select Case fieldName
            Case "bezeichnung"
                name = _value

            Case "beschreibung"
                description = _value

            Case "valid_from"
                validFrom = _value

            Case "valid_to"
                validTo = _value

            Case "agency_UID"
                agencyUID = _value

        End Select
    End Sub

    ''' <summary>
    ''' Returns Nothing for any field name it does not map.
    ''' </summary>
    Public Overrides Function GetValue(fieldName As String) As Object
        Select Case fieldName
            Case "id"
                Return id

            Case "bezeichnung"
                Return name

            Case "beschreibung"
                Return description

            Case "valid_from"
                Return validFrom

            Case "valid_to"
                Return validTo

            Case "agency_UID"
                Return agencyUID

            Case Else
                Return Nothing
        End Select
    End Function

    Public Sub insert()
        hasError = False
        Dim sess As CDbSession = session()
        Try
            ' The names passed to AddParam differ from the @p placeholders, so the parameters line
            ' up by the order of the calls; keep them in column order.
            sess.PrepareSelect("INSERT INTO " & tablename() &
                        " (bezeichnung, beschreibung, valid_from, valid_to, agency)" &
                        " VALUES (@p1, @p2, @p3, @p4, @p5)")
            sess.AddParam("bezeichnung", name)
            sess.AddParam("beschreibung", description)
            ' .Date drops the time of day before the value is stored as a date.
            sess.AddParam("valid_from", dnull(validFrom.Date), DbType.Date)
            sess.AddParam("valid_to", dnull(validTo.Date), DbType.Date)
            sess.AddParam("agency", agencyUID)
            sess.ExecuteSelect()
            ' The new id is read from the session after the insert runs, so the object can be used
            ' for a later update.
            id = sess.GetId()
            sess.FinishSelect()
        Catch ex As Exception
            ' The session is aborted and the error is stored, so callers must check hasError after
            ' the call.
            sess.AbortSelect()
            hasError = True
            errMessage = ex.Message
        End Try
    End Sub


    Public Overrides Sub readData(ByRef sess As CDbSession)
        id = sess.Value("id", DbType.Int32)
        name = sess.Value("bezeichnung")
        description = sess.Value("beschreibung")
        validFrom = sess.Value("valid_from", DbType.Date)
        validTo = sess.Value("valid_to", DbType.Date)
        agencyUID = sess.Value("agency")
    End Sub

    ''' <summary>
    ''' Returns Nothing if ExecuteSelect fails. On an exception it returns an empty list if reading
    ''' had already started, or Nothing otherwise. orderByField is put into the SQL text as it is,
    ''' after ORDER BY.
    ''' </summary>
    Public Shared Function retrieveList(agencyUID As String, Optional orderByField As String = "") As List(Of CDbSessionObject)
        Dim members As List(Of CDbSessionObject) = Nothing
        _hasError = False
        Dim sess As CDbSession = _session()
        Dim member As CPremiumAction = Nothing
        Try
            sess.PrepareSelect("SELECT * FROM " & _tablename & " WHERE agency=@p1" +
                                IIf(orderByField <> "",
                                        " ORDER BY " & orderByField,
                                        ""))
            sess.AddParam("agency", agencyUID)
            If sess.ExecuteSelect Then
                members = New List(Of CDbSessionObject)
                While sess.Read
                    member = New CPremiumAction
                    member.readData(_session)
                    members.Add(member)
                End While
            End If
            sess.FinishSelect()
        Catch ex As Exception
            sess.AbortSelect()
            _hasError = True
            _errMessage = ex.Message
            If Not members Is Nothing Then
                members.Clear()
            End If
        End Try
        Return members
    End Function

    ''' <summary>
    ''' Keeps rows that are valid on checkDate: valid_from on or before it, and valid_to empty or on
    ''' or after it. Example with checkDate day 10: a row from day 1 to day 5 is left out, and a row
    ''' from day 1 with no end is kept.
    ''' </summary>
    Public Shared Function retrieveList(agencyUID As String, checkDate As Date, Optional orderByField As String = "") As List(Of CDbSessionObject)
        Dim members As List(Of CDbSessionObject) = Nothing
        _hasError = False
        Dim sess As CDbSession = _session()
        Dim member As CPremiumAction = Nothing
        Try
            Dim crit As String = " WHERE agency=@p0 AND valid_from<=@p1 AND ((valid_to IS NULL) OR (NOT (valid_to IS NULL) AND (valid_to>=@p2)))"
            sess.PrepareSelect("SELECT * FROM " & _tablename & crit +
                                IIf(orderByField <> "",
                                        " ORDER BY " & orderByField,
                                        ""))
            sess.AddParam("agency", agencyUID)
            ' The same date is added twice because @p1 and @p2 each need their own parameter.
            sess.AddParam("valid_from", checkDate.Date, DbType.Date)
            sess.AddParam("valid_to", checkDate.Date, DbType.Date)
            If sess.ExecuteSelect Then
                members = New List(Of CDbSessionObject)
                While sess.Read
                    member = New CPremiumAction
                    member.readData(_session)
                    members.Add(member)
                End While
            End If
            sess.FinishSelect()
        Catch ex As Exception
            sess.AbortSelect()
            _hasError = True
            _errMessage = ex.Message
            If Not members Is Nothing Then
                members.Clear()
            End If
        End Try
        Return members
    End Function


    Public Sub update()
        hasError = False
        Dim sess As CDbSession = session()
        Try
            sess.PrepareSelect("UPDATE " & tablename() &
                        " SET bezeichnung=@p1, beschreibung=@p2, valid_from=@p3, valid_to=@p4, agency=@p5" &
                        " WHERE id=@p30")
            sess.AddParam("bezeichnung", name)
            sess.AddParam("beschreibung", description)
            sess.AddParam("valid_from", dnull(validFrom.Date), DbType.Date)
            sess.AddParam("valid_to", dnull(validTo.Date), DbType.Date)
            sess.AddParam("agency", agencyUID)
            ' The id matches the @p30 placeholder, which comes last in the statement, so this
            ' parameter is added last.
            sess.AddParam("id", id, DbType.Int32, DataRowVersion.Original, OleDb.OleDbType.Error)
            sess.ExecuteSelect()
            sess.FinishSelect()
        Catch ex As Exception
            sess.AbortSelect()
            hasError = True
            errMessage = ex.Message
        End Try
    End Sub

    ''' <summary>
    ''' Gets the premiums that belong to this action, using its id as the key.
    ''' </summary>
    Public Function retrievePremiums() As List(Of CDbSessionObject)
        retrievePremiums = CPremium.retrieveList(id)
    End Function

    ''' <summary>
    ''' Builds German display text, with dates in the current culture's short format; an unset
    ''' validTo gives a "valid from" text only.
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim txt As String = ""
        If validTo.Equals(Nothing) Then
            txt = String.Format("{0} - gültig ab {1:d}", name, validFrom)
        Else
            txt = String.Format("{0} - gültig von {1:d} bis {2:d}", name, validFrom, validTo)
        End If
        Return txt
    End Function
End Class
