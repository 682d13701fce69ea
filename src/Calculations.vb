''' <summary>
''' Shows a balloon or plain tooltip next to a Windows Forms control through one shared instance and
''' one shared ToolTip. It also keeps typed configuration settings in a database table behind an
''' in-memory cache. CMsgBallon.Create reuses that instance, init stores the message, icon, title
''' and owning control, and Show or ShowAtMousePosition display the tip until Hide removes it.
''' CConfiguration maps a table row to integer, double, boolean and string value fields plus a
''' typeId that says which one is meant. The SysGetProfile overloads look in ConfigCache first and
''' fall back to a single-row query, while the SysSetProfile overloads update or insert the row and
''' then cache the written object.
''' </summary>
Public Class CMsgBallon
    Private _sender As Object
    Private _x As Integer
    Private _y As Integer
    Private _Message As String
    Private _TipIcon As ToolTipIcon = ToolTipIcon.Info
    Private _TipTitle As String = "Fehler!"
    ''' <summary>
    ''' Instance handed out by Create, so every caller of Create receives and reconfigures the same
    ''' object.
    ''' </summary>
    Protected Shared this As CMsgBallon
    ''' <summary>
    ''' Shared by all instances, and each constructor call replaces it with a fresh ToolTip, so Show
    ''' and Hide on any instance use the ToolTip made by the most recent New.
    ''' </summary>
    Protected Shared _ToolTip As ToolTip
    ''' <summary>
    ''' Remembered for Hide, which must pass the control the tip was shown on; init and Show set it
    ''' from the sender, and a failing Hide clears it.
    ''' </summary>
    Protected Shared _parentWindow As IWin32Window

    ''' <summary>
    ''' The first call constructs the shared instance and later calls only re-run init on it, so a
    ''' second Create replaces the message, title, icon and sender of the first and resets its
    ''' position.
    ''' </summary>
    Public Shared Function Create(ByVal sender As Object, ByVal Message As String, Optional ByVal TipIcon As ToolTipIcon = ToolTipIcon.Info, Optional ByVal TipTitle As String = "Fehler!") As CMsgBallon
        If this Is Nothing Then
            this = New CMsgBallon(sender, Message, TipIcon, TipTitle)
        Else
            this.init(sender, Message, TipIcon, TipTitle)
        End If
        Return this
    End Function

    ''' <summary>
    ''' init runs before the ToolTip is created, so the fields are set even though the shared
    ''' ToolTip is replaced afterwards.
    ''' </summary>
    Public Sub New(ByVal sender As Object, ByVal Message As String, Optional ByVal TipIcon As ToolTipIcon = ToolTipIcon.Info, Optional ByVal TipTitle As String = "Fehler!")
        Me.init(sender, Message, TipIcon, TipTitle)
        _ToolTip = New ToolTip()
    End Sub

    ''' <summary>
    ''' The sender must be a Control or Nothing, because CType to Control throws
    ''' InvalidCastException for any other object. The position is reset to (0,0) so a Position call
    ''' made for an earlier message does not carry over to a reused instance.
    ''' </summary>
    Protected Sub init(ByVal sender As Object, ByVal Message As String, ByVal TipIcon As ToolTipIcon, ByVal TipTitle As String)
        _sender = sender
        _parentWindow = CType(_sender, Control)
        _x = 0
        _y = 0
        _Message = Message
        _TipIcon = TipIcon
        _TipTitle = TipTitle
    End Sub

    ''' <summary>
    ''' Coordinates are handed to ToolTip.Show together with the sender window, so they are relative
    ''' to the sender's client area. (0,0) cannot be chosen explicitly, because Show treats it as
    ''' unset.
    ''' </summary>
    Public Sub Position(ByVal x As Integer, ByVal y As Integer)
        _x = x
        _y = y
    End Sub

    Public Sub Show(Optional ByVal duration As Integer = 2000, Optional ByVal viewAsBalloon As Boolean = True)
        Try
            _ToolTip.IsBalloon = viewAsBalloon
            _ToolTip.ToolTipTitle = _TipTitle
            _ToolTip.ToolTipIcon = _TipIcon
            _ToolTip.UseAnimation = True
            _ToolTip.UseFading = True
            _ToolTip.ShowAlways = True
            _parentWindow = CType(_sender, Control)
            ' A nonzero value in either coordinate selects the stored position. For example,
            ' Position(0,5) shows the tip at (0,5), while Position(0,0) falls back to the fixed
            ' offset (20,-62), which places it above and to the right of the control's origin.
            If _x <> 0 Or _y <> 0 Then
                _ToolTip.Show(_Message, CType(_sender, IWin32Window), _x, _y, duration)
            Else
                _ToolTip.Show(_Message, CType(_sender, IWin32Window), 20, -62, duration)
            End If
        Catch ex As Exception
            ' Failures while showing are only written to the debug output and never reach the
            ' caller.
            Debug.Print(ex.Message)
        End Try
    End Sub

    Public Sub ShowAtMousePosition(Optional ByVal duration As Integer = 2000, Optional ByVal viewAsBalloon As Boolean = True)
        ' The screen mouse position is converted into the sender's client coordinates and then
        ' shifted right and down. For example, a mouse at client (100,50) gives Position(140,70).
        Dim _point As Point = CType(_sender, Control).PointToClient(Control.MousePosition)
        Me.Position(_point.X + 40, _point.Y + 20)
        Me.Show(duration, viewAsBalloon)
    End Sub

    Public Sub Hide()
        Try
            ' Hiding is attempted only while a ToolTip exists, is active and has a parent window.
            If Not _ToolTip Is Nothing And _ToolTip.Active = True And Not _parentWindow Is Nothing Then
                _ToolTip.Hide(_parentWindow)
            End If
        Catch
            ' Any exception while hiding drops the remembered window, so later Hide calls do
            ' nothing until Show or init sets it again.
            _parentWindow = Nothing
        End Try
    End Sub
End Class

Public Class CConfiguration
    Inherits CDbSessionObject

    Public key As String
    Public groupName As String
    Public typeId As Integer
    Public valueInt As Integer
    Public valueBool As Boolean
    Public valueString As String
    Public valueDouble As Double
    ''' <summary>
    ''' Keyed by each lookup row's description text, which the untyped SysSetProfile matches against
    ''' a value's Type.Name, such as Int32 or Boolean.
    ''' </summary>
    Private Shared typeDict As Dictionary(Of String, CLookup)
    ''' <summary>
    ''' When set by ConnectToSession, every instance and shared query of this class uses this
    ''' session instead of the default one.
    ''' </summary>
    Friend Shared _connectedSession As CDbSession = Nothing

    Protected Shared _tablename As String = "configuration"
    Protected Shared __session As New CDbSession("config")
    ''' <summary>
    ''' The cache key is the length of groupName, a colon, groupName and key, for example group "Print"
    ''' and key "Copies" give "5:PrintCopies". Every lookup in this class builds it the same way.
    ''' </summary>
    Private Shared ConfigCache As New Dictionary(Of String, CConfiguration)

    ''' <summary>
    ''' The length prefix keeps pairs with the same concatenation apart: group "ab" with key "c"
    ''' gives "2:abc" and group "a" with key "bc" gives "1:abc", where plain concatenation would
    ''' give "abc" for both.
    ''' </summary>
    Private Shared Function CacheKey(ByVal groupName As String, ByVal key As String) As String
        Return Len(groupName) & ":" & groupName & key
    End Function


    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub


    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub

    ''' <summary>
    ''' A connected session overrides the default "config" session until DisconnectFromSession
    ''' resets the field to Nothing.
    ''' </summary>
    Friend Shared ReadOnly Property _session As CDbSession
        Get
            If _connectedSession Is Nothing Then
                Return __session
            Else
                Return _connectedSession
            End If
        End Get
    End Property

    Protected Overrides ReadOnly Property session As CDbSession
        Get
            Return _session
        End Get
    End Property
    Protected Overrides ReadOnly Property tablename As String
        Get
            Return _tablename
        End Get
    End Property

    ''' <summary>
    ''' The table is read before the cache is cleared. If retrieveList returns Nothing, or an empty
    ''' list after a failed read, the cache ends up empty and lookups fall back to single-row
    ''' queries.
    ''' </summary>
    Public Shared Sub InitConfigCache()
        Dim l As List(Of CDbSessionObject) = retrieveList()
        ConfigCache.Clear()
        If Not l Is Nothing Then
            For Each obj As CConfiguration In l
                ' Dictionary.Add throws ArgumentException if two rows share the same group and
                ' key, which leaves the cache partly filled.
                ConfigCache.Add(CacheKey(obj.groupName, obj.key), obj)
            Next
        End If
    End Sub

    ''' <summary>
    ''' The lookup loads only once. If GetLookupList returns Nothing, typeDict stays Nothing and the
    ''' next call tries again.
    ''' </summary>
    Public Shared Sub InitLulist()
        If typeDict Is Nothing Then
            Dim _session As New calrodex.CDbSession("config")
            Dim tempList As List(Of calrodex.CLookup) = _session.GetLookupList("configType", "id", "typeCaption", "")
            If Not tempList Is Nothing Then
                typeDict = New Dictionary(Of String, calrodex.CLookup)()
                For Each lu As CLookup In tempList
                    ' Dictionary.Add throws on a repeated description, so each configType caption
                    ' must be unique.
                    typeDict.Add(lu.description, lu)
                Next
            End If
        End If
    End Sub

    Public Sub New()
        clear()
    End Sub

    ''' <summary>
    ''' id is assigned before retrieve is called, so retrieve runs with the requested id already in
    ''' place.
    ''' </summary>
    Public Sub New(ByVal _id As Integer)
        Me.clear()
        Me.id = _id
        retrieve()
    End Sub

    Public Overrides Sub clear()
        key = ""
        groupName = ""
        typeId = 0
        valueInt = 0
        valueDouble = 0
        valueBool = False
        valueString = ""
        hasError = False
        errMessage = ""
    End Sub

    ''' <summary>
    ''' The outcome is reported through hasError and errMessage instead of an exception, and callers
    ''' such as SysSetProfile check hasError afterwards.
    ''' </summary>
    Public Sub insert()
        hasError = False
        With session
            Try
                ' Values are bound through @p1 to @p7, and the AddParam calls follow that column
                ' order.
                .PrepareSelect(String.Format("INSERT INTO [{0}] ([key], [group_name], [type_id], [value_int], [value_bool], [value_string], value_double) VALUES (@p1, @p2, @p3, @p4, @p5, @p6, @p7)", tablename))
                .AddParam("key", key, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("group_name", groupName, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("type_id", typeId, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("value_int", valueInt, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("value_bool", valueBool, DbType.Boolean, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("value_string", valueString, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("value_double", valueDouble, DbType.Double, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .ExecuteSelect()
                ' On success, the id the session reports through GetId replaces the id of the
                ' in-memory object, and the cache entry is the object that carries it.
                id = .GetId()
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Reads the current row of the given session's open result, so it is only valid between a
    ''' successful Read and FinishSelect.
    ''' </summary>
    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            id = .Value("id", DbType.Int32)
            key = .Value("key", DbType.AnsiString)
            groupName = .Value("group_name", DbType.AnsiString)
            typeId = .Value("type_id", DbType.Int32)
            valueInt = .Value("value_int", DbType.Int32)
            valueBool = .Value("value_bool", DbType.Boolean)
            valueString = .Value("value_string", DbType.AnsiString)
            valueDouble = .Value("value_double", DbType.Double)
        End With
    End Sub

    ''' <summary>
    ''' Returns Nothing when ExecuteSelect reports failure or an exception occurs before the list is
    ''' built, and an empty list when a later row fails. Errors go to the shared _hasError and
    ''' _errMessage.
    ''' </summary>
    Public Shared Function retrieveList(Optional ByVal orderByField As String = "") As List(Of CDbSessionObject)
        Dim l As List(Of CDbSessionObject) = Nothing
        Dim _s As CDbSession
        Dim _key As CConfiguration = Nothing
        ' Only word characters, square brackets, dots, commas and whitespace may appear. For
        ' example, "group_name, [key]" passes, while any other character, such as a semicolon or
        ' quote, drops the ORDER BY entirely.
        If orderByField <> "" AndAlso Not System.Text.RegularExpressions.Regex.IsMatch(orderByField, "^[\w\[\]\.,\s]+$") Then
            orderByField = ""
        End If
        _hasError = False
        _s = _session
        With _s
            Try
                .PrepareSelect(String.Format("SELECT * FROM [{0}] {1}", _tablename, IIf(orderByField <> "", "ORDER BY " + orderByField, "")))
                If .ExecuteSelect() Then
                    l = New List(Of CDbSessionObject)()
                    While .Read()
                        _key = New CConfiguration()
                        _key.readData(_session)
                        l.Add(_key)
                    End While
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                If Not l Is Nothing Then
                    l.Clear()
                End If
            End Try
        End With
        Return l
    End Function

    ''' <summary>
    ''' Matching uses LIKE, so wildcard characters inside groupName or key match patterns rather
    ''' than exact text.
    ''' </summary>
    Public Shared Function _retrieve(ByVal groupName As String, ByVal key As String) As CConfiguration
        Dim ret As CConfiguration = Nothing
        _hasError = False
        With _session
            Try
                ' With no group, the query matches the key in any group, which is why
                ' SysSetProfile discards such a hit when it belongs to a named group.
                If String.IsNullOrEmpty(groupName) Then
                    .PrepareSelect(String.Format("SELECT * FROM [{0}] WHERE [key] like @p2", _tablename))
                    .AddParam("[key]", key, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                Else
                    .PrepareSelect(String.Format("SELECT * FROM [{0}] WHERE [group_name] like @p1 and [key] like @p2", _tablename))
                    .AddParam("[group_name]", groupName, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                    .AddParam("[key]", key, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                End If
                If .ExecuteSelect() Then
                    ' Only the first matching row is read, and no row leaves ret as Nothing
                    ' without setting _hasError.
                    If .Read() Then
                        ret = New CConfiguration()
                        ret.readData(_session)
                    End If
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
            End Try
        End With
        Return ret
    End Function

    ''' <summary>
    ''' The row is found by id, so the object must come from a read or an earlier insert.
    ''' </summary>
    Public Sub update()
        hasError = False
        With session
            Try
                .PrepareSelect("UPDATE [" + tablename + "] SET [key]=@p1, [group_name]=@p2, [type_id]=@p3, [value_int]=@p4, [value_bool]=@p5, [value_string]=@p6, value_double=@p7 WHERE id=@p30")
                .AddParam("[key]", key, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("[group_name]", groupName, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("[type_id]", typeId, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("[value_int]", valueInt, DbType.Int32, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("[value_bool]", valueBool, DbType.Boolean, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("[value_string]", valueString, DbType.AnsiString, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("value_double", valueDouble, DbType.Double, DataRowVersion.Current, OleDb.OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .AddParam("[id]", id, DbType.Int32, DataRowVersion.Original, OleDb.OleDbType.Error, ParameterDirection.Input, True, CByte(2))
                .ExecuteSelect()
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try
        End With
    End Sub

    ''' <summary>
    ''' A cache miss queries the database each time and does not add the result to ConfigCache. A
    ''' missing row returns Nothing.
    ''' </summary>
    Public Shared Function SysGetProfile(ByVal name As String, Optional ByVal group As String = "") As Object
        Dim result As Object = Nothing
        Dim obj As CConfiguration
        Dim key As Object = CacheKey(group, name)
        If ConfigCache.ContainsKey(key) Then
            obj = ConfigCache(key)
        Else
            obj = _retrieve(group, name)
        End If
        If Not obj Is Nothing Then
            ' typeId picks the field to return: 1 integer, 2 double, 3 boolean, and any other
            ' value, including 0 or 4, the string.
            Select Case obj.typeId
                Case 1
                    Return obj.valueInt
                Case 2
                    Return obj.valueDouble
                Case 3
                    Return obj.valueBool
                Case Else
                    Return obj.valueString
            End Select
        End If
        Return result
    End Function

    ''' <summary>
    ''' The setting is read as a string with an empty default, so both a missing row and an empty
    ''' stored value give defaultValue.
    ''' </summary>
    Public Shared Function SysGetProfileDecrypt(name As String, defaultValue As String, Optional group As String = "") As String
        Dim crypted = SysGetProfile(Of String)(name, "", "")
        If (String.IsNullOrEmpty(crypted)) Then
            Return defaultValue
        End If
        Return crypted.Decrypt()
    End Function

    Public Shared Sub SysSetProfileCrypted(name As String, value As String)
        SysSetProfile(Of String)(name, value.Crypt(), "")
    End Sub

    ''' <summary>
    ''' The column is chosen by T rather than by the stored typeId. Asking for Integer on a setting
    ''' saved as text therefore returns valueInt, usually 0.
    ''' </summary>
    Public Shared Function SysGetProfile(Of T)(ByVal name As String, defaultValue As T, Optional ByVal group As String = "") As T


        Dim key As Object = CacheKey(group, name)
        Dim value As Object = defaultValue
        Dim obj As CConfiguration

        If ConfigCache.ContainsKey(key) Then
            obj = ConfigCache(key)
        Else
            obj = _retrieve(group, name)
        End If

        If Not obj Is Nothing Then
            Dim valueType As Type = GetType(T)
            If valueType Is GetType(Integer) Then
                value = obj.valueInt
            ElseIf valueType Is GetType(Double) Then
                value = obj.valueDouble
            ElseIf valueType Is GetType(Decimal) Then
                value = obj.valueDouble
            ElseIf valueType Is GetType(Boolean) Then
                value = obj.valueBool
            ElseIf valueType Is GetType(Date) Then
                ' The stored text must be exactly day.month.four-digit year, because ParseExact
                ' throws FormatException on anything else, including an empty string.
                value = DateTime.ParseExact(obj.valueString, "dd.MM.yyyy", System.Globalization.CultureInfo.InvariantCulture)
            Else
                value = obj.valueString
            End If
        End If
        ' CType turns the boxed value into T, so a Decimal request converts the stored Double. A
        ' missing row returns defaultValue unchanged.
        Return CType(value, T)


    End Function

    ''' <summary>
    ''' The value's runtime type picks both the column and typeId: 1 integer, 2 double or decimal, 3
    ''' boolean, 4 any other type stored as text.
    ''' </summary>
    Public Shared Sub SysSetProfile(Of T)(ByVal name As String, value As T, Optional ByVal groupName As String = "")

        Dim bUpdate As Boolean = True
        Dim key As Object = CacheKey(groupName, name)
        Dim obj As CConfiguration

        If ConfigCache.ContainsKey(key) Then
            obj = ConfigCache(key)
        Else
            obj = _retrieve(groupName, name)
            ' An empty group must not overwrite a same-named key that _retrieve found in another
            ' group, so such a hit is dropped and a new row is inserted instead.
            If String.IsNullOrEmpty(groupName) AndAlso Not obj Is Nothing AndAlso Not String.IsNullOrEmpty(obj.groupName) Then
                obj = Nothing
            End If
        End If

        If obj Is Nothing Then
            obj = New CConfiguration()
            bUpdate = False
        End If
        ' Boxing lets the late-bound assignments below convert the generic value into each typed
        ' field.
        Dim boxedValue As Object = value
        obj.key = name
        obj.groupName = groupName
        ' GetType needs a non-Nothing value, so passing Nothing throws before anything is written.
        Dim valueType As Type = value.GetType()
        If valueType Is GetType(Integer) Then
            obj.valueInt = boxedValue
            obj.typeId = 1
        ElseIf valueType Is GetType(Double) Then
            obj.valueDouble = boxedValue
            obj.typeId = 2
        ElseIf valueType Is GetType(Decimal) Then
            obj.valueDouble = boxedValue
            obj.typeId = 2
        ElseIf valueType Is GetType(Boolean) Then
            obj.valueBool = boxedValue
            obj.typeId = 3
        ElseIf valueType Is GetType(Date) Then
            Dim d As Date = boxedValue
            ' Dates are written as day.month.four-digit year text, the format SysGetProfile(Of
            ' Date) parses, and typeId keeps its previous value, which is 0 for a new object.
            obj.valueString = d.ToString("dd.MM.yyyy")
        Else
            obj.valueString = boxedValue
            obj.typeId = 4
        End If

        ' After an update the entry is removed and the Add below puts obj back under the same key,
        ' so the cache always ends pointing at the object just written.
        If (bUpdate) Then
            obj.update()
            If ConfigCache.ContainsKey(key) Then
                ConfigCache.Remove(key)
            End If
        Else
            obj.insert()
            If obj.hasError Then
                ' A failed insert leaves the cache untouched, so the next read queries the
                ' database again.
                Exit Sub
            End If
        End If
        If Not ConfigCache.ContainsKey(key) Then
            ConfigCache.Add(key, obj)
        End If

    End Sub

    ''' <summary>
    ''' Unlike the generic overload, typeId comes from the configType lookup, so InitLulist must
    ''' have loaded typeDict before this is called.
    ''' </summary>
    Public Shared Sub SysSetProfile(ByVal name As String, value As Object, Optional ByVal groupName As String = "")
        Dim bUpdate As Boolean = True
        Dim key As Object = CacheKey(groupName, name)
        Dim obj As CConfiguration
        If ConfigCache.ContainsKey(key) Then
            obj = ConfigCache(key)
        Else
            obj = _retrieve(groupName, name)
            If String.IsNullOrEmpty(groupName) AndAlso Not obj Is Nothing AndAlso Not String.IsNullOrEmpty(obj.groupName) Then
                obj = Nothing
            End If
        End If
        If obj Is Nothing Then
            obj = New CConfiguration()
            bUpdate = False
        End If
        Dim t As System.Type = value.GetType()
        ' Decimal is converted first, so 2.5D becomes the Double 2.5, is looked up as "Double" and
        ' is stored in valueDouble.
        If t.Name = "Decimal" Then
            value = CType(value, Double)
            t = value.GetType()
        End If
        ' A type name missing from the lookup aborts the call with an exception before any row or
        ' cache entry changes.
        If typeDict.ContainsKey(t.Name()) Then
            Dim lu As CLookup
            typeDict.TryGetValue(t.Name, lu)
            obj.typeId = lu.id
            obj.key = name
            obj.groupName = groupName
            Select Case t.Name
                Case "Int32" : obj.valueInt = value
                Case "Decimal" : obj.valueDouble = value
                Case "Double" : obj.valueDouble = value
                Case "Boolean" : obj.valueBool = value
                Case Else
                    obj.valueString = value
            End Select
        Else
            Throw New NullReferenceException(String.Format("Der Typ {0} für die Konfiguration {1} existiert nicht. Bitte melden Sie diesen Fehler support@helpdesk.example", t.Name, name))
        End If
        If (bUpdate) Then
            obj.update()
            If ConfigCache.ContainsKey(key) Then
                ConfigCache.Remove(key)
            End If
        Else
            obj.insert()
            If obj.hasError Then
                Exit Sub
            End If
        End If
        If Not ConfigCache.ContainsKey(key) Then
            ConfigCache.Add(key, obj)
        End If
    End Sub

End Class
