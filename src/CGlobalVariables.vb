''' <summary>
''' Keeps a shared registry of named settings, keyed by internal name, whose values live in profile
''' entries read and written through CConfiguration. A boolean setting is stored as one of two
''' strings, and reading it falls back to a default when the stored string matches neither.
''' InitGlobalVariables must run before lookups by internal name find anything. SetValue adds a new
''' setting or copies into the registered one through Assign, and CGScriptedBoolean's shared helpers
''' look settings up here and then read or write the profile.
''' </summary>
Public Class CGlobalVariables

    Private Shared variableList As New Generic.Dictionary(Of String, CGlobalVariable)

    ''' <summary>
    ''' Exact comparison: a stored yesValue gives True, a stored noValue gives False, and any other
    ''' string or Nothing gives yesIsDefault.
    ''' </summary>
    Public Shared Function checkYesNo(ByVal variable As String, ByVal yesValue As String, ByVal noValue As String, Optional ByVal yesIsDefault As Boolean = True) As Boolean
        Dim s As String = CType(CConfiguration.SysGetProfile(variable, ""), String)
        If s IsNot Nothing Then
            If s = yesValue Then
                Return True
            ElseIf s = noValue Then
                Return False
            ElseIf yesIsDefault Then
                Return True
            Else
                Return False
            End If
        Else
            Return yesIsDefault
        End If
    End Function

    Private Shared o As Object
    Private Shared s As String
    Private Shared i As Integer
    Private Shared b As Boolean

    ''' <summary>
    ''' The yes and no strings differ only in trailing spaces, one more for yes, so trimming either
    ''' side would make them equal. The getter defaults to True.
    ''' </summary>
    Public Shared Property CheckTicketVisibility() As Boolean
        Get
            CheckTicketVisibility = checkYesNo("CheckTickVisFont", "arial  ", "arial ", True)
        End Get
        Set(ByVal value As Boolean)
            s = CType(IIf(value, "arial  ", "arial "), String)
            CConfiguration.SysSetProfile(Of String)("CheckTickVisFont", s, "")
        End Set
    End Property

#Region "new handling"


    ''' <summary>
    ''' Dictionary.Add throws ArgumentException when the internalName is already registered;
    ''' SetValue checks first to avoid that.
    ''' </summary>
    Public Shared Sub Add(ByVal var As CGlobalVariable)
        variableList.Add(var.internalName, var)
    End Sub
    ''' <summary>
    ''' Removing a name that is not registered is ignored.
    ''' </summary>
    Public Shared Sub Remove(ByVal varName As String)
        If variableList.Count > 0 Then
            variableList.Remove(varName)
        End If
    End Sub
    ''' <summary>
    ''' An unknown key throws KeyNotFoundException and a Nothing key throws ArgumentNullException;
    ''' both are caught and Nothing is returned, which callers read as "not registered".
    ''' </summary>
    Public Shared Function GetValue(ByVal varName As String) As CGlobalVariable
        Try
            Return variableList.Item(varName)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' An existing entry keeps its instance and only takes the other's fields, so references
    ''' already held to it see the change.
    ''' </summary>
    Public Shared Sub SetValue(ByVal var As CGlobalVariable)
        Dim oldVar As CGlobalVariable = GetValue(var.internalName)
        If oldVar Is Nothing Then
            Add(var)
        Else
            oldVar.Assign(var)
        End If
    End Sub
    ''' <summary>
    ''' The first argument is the registry key and the second the profile key. A second call throws
    ''' on the duplicate keys.
    ''' </summary>
    Public Shared Sub InitGlobalVariables()
        Add(New CGScriptedBoolean("CashCheckWithPwd", "KCashCFont", "arial  ", "arial ", False))

        Add(New CGScriptedBoolean("OpenDailyIncomeWithPwd", "KODIncFont", "arial  ", "arial ", False))
        Add(New CGScriptedBoolean("TicketsVisible", "KTickVisFont", "arial  ", "arial ", True))
        Add(New CGScriptedBoolean("TicketsWithPwd", "KTPFont", "arial  ", "arial ", False))
        Add(New CGScriptedBoolean("OpenDrawerWithPwd", "Invoice POS DOWP", "roman  ", "roman ", False))
    End Sub


#End Region
End Class

#Region "new handling"

''' <summary>
''' name is the profile key and internalName the registry key; Assign copies one variable's state
''' into another.
''' </summary>
Public MustInherit Class CGlobalVariable
    Protected o As Object
    Protected _type As EVarType
    Protected __name As String
    Protected __internalName As String
    Protected isSet As Boolean

    Public Property name() As String
        Get
            Return __name
        End Get
        Set(ByVal value As String)
            __name = value
        End Set
    End Property
    Public Property internalName() As String
        Get
            Return __internalName
        End Get
        Set(value As String)
            __internalName = value
        End Set
    End Property
    Public MustOverride Sub Assign(ByVal g As CGlobalVariable)
End Class
Public Class CGScriptedBoolean
    Inherits CGlobalVariable

    Private b As Boolean
    Private yesValue As String
    Private noValue As String
    Private yesIsDefault As Boolean

    Sub New(ByVal _internalName As String, ByVal _name As String, ByVal _yesValue As String, ByVal _noValue As String, Optional ByVal _yesIsDefault As Boolean = True)
        _type = EVarType.asScriptedBoolean
        yesValue = _yesValue
        noValue = _noValue
        name = _name
        internalName = _internalName
        yesIsDefault = _yesIsDefault
    End Sub
    ''' <summary>
    ''' The getter reads the profile on every call, so a profile changed elsewhere shows at once.
    ''' The setter writes the matching string and caches it in b.
    ''' </summary>
    Public Property Value() As Boolean
        Get
            Return checkYesNo()
        End Get
        Set(ByVal val As Boolean)
            isSet = True
            Dim s As String = CType(IIf(val, yesValue, noValue), String)
            CConfiguration.SysSetProfile(Of String)(name, s, "")
            b = val
        End Set
    End Property

    Private Function checkYesNo() As Boolean
        Dim s As String = CType(CConfiguration.SysGetProfile(name, ""), String)
        If s IsNot Nothing Then
            If s = yesValue Then
                Return True
            ElseIf s = noValue Then
                Return False
            ElseIf yesIsDefault Then
                Return True
            Else
                Return False
            End If
        Else
            Return yesIsDefault
        End If
    End Function

    ''' <summary>
    ''' Only the cached value and its encoding are copied, not the keys. A g that is not
    ''' CGScriptedBoolean, or Nothing, throws inside and is ignored, leaving this instance
    ''' unchanged.
    ''' </summary>
    Public Overrides Sub Assign(ByVal g As CGlobalVariable)
        Try
            With DirectCast(g, CGScriptedBoolean)
                b = .b
                yesValue = .yesValue
                noValue = .noValue
                yesIsDefault = .yesIsDefault
            End With
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' An unregistered name does nothing, while a registered variable of another type throws
    ''' InvalidCastException.
    ''' </summary>
    Public Shared Sub SetValue(ByVal _name As String, ByVal Val As Boolean)
        Dim v As CGlobalVariable = CGlobalVariables.GetValue(_name)
        If v IsNot Nothing Then
            DirectCast(v, CGScriptedBoolean).Value = Val
        End If
    End Sub
    ''' <summary>
    ''' An unregistered name returns False whatever yesIsDefault would say.
    ''' </summary>
    Public Shared Function GetValue(ByVal _name As String) As Boolean
        Dim v As CGlobalVariable = CGlobalVariables.GetValue(_name)
        If v IsNot Nothing Then
            Return DirectCast(v, CGScriptedBoolean).Value
        Else
            Return False
        End If
    End Function
End Class


#End Region
