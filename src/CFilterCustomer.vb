' Stores a named customer filter, made of a name and 24 Boolean switches, as one row of the
' [filter] table, using the "kunde" connection. An instance can be built empty, by id or by name,
' and the last two load the row at once. Switches are read and written by string key through
' SetValue and GetValue, mapped to column names by GetColName, and listed by
' GetAllActiveAttributes; all four use the same key spelling. Each database method runs
' PrepareSelect, then AddParam in placeholder order, then ExecuteSelect, then FinishSelect, or
' AbortSelect when an exception is caught.
Imports System.Data.OleDb

Public Class CFilterCustomer
    Inherits CDbObjectGeneric
    ''' <summary>
    ''' Key of the row in [filter]. It is 0 after clear(), and it is set by insert through GetId and
    ''' by a load that finds a row.
    ''' </summary>
    Public id As Integer

    ''' <summary>
    ''' Filter name. insert may add a number to it to keep it unique, and retrieveByName matches it
    ''' exactly.
    ''' </summary>
    Public name As String
    ''' <summary>
    ''' Each Boolean below is one switch. Its field name is also its key for SetValue, GetValue and
    ''' GetColName, the string GetAllActiveAttributes returns, and its column name in [filter].
    ''' </summary>
    Public sex As Boolean
    Public christianName As Boolean
    Public familyName As Boolean
    Public zip As Boolean
    Public city As Boolean
    Public state As Boolean
    Public eMail As Boolean
    Public mobil As Boolean
    Public birthdayMonth As Boolean
    Public age As Boolean
    Public stylist As Boolean
    Public regularCustomer As Boolean
    Public action1 As Boolean
    Public action2 As Boolean
    Public action3 As Boolean
    Public marked As Boolean
    Public lastVisitSince As Boolean
    Public lastVisitLongerThan As Boolean
    Public hasNewAppointment As Boolean
    Public customerForColoration As Boolean
    Public customerForWaves As Boolean
    Public customerForCosmetics As Boolean
    Public amountVisits As Boolean
    Public averageTurnover As Boolean

    ''' <summary>
    ''' Set True when insert, update, retrieve or retrieveByName catch an exception. Only insert and
    ''' update reset it to False first, so after a load it can still show an earlier failure.
    ''' </summary>
    Public hasError As Boolean
    Public errNo As errorCodes
    Enum errorCodes As Byte
        filenameExists = 1
        miscError = 99
    End Enum


    ''' <summary>
    ''' True from clear() until a load finds a row and converts every column. It stays True when no
    ''' row matches or a conversion fails, and insert does not change it.
    ''' </summary>
    Friend isEmpty As Boolean

#Region " constructors "


    ''' <summary>
    ''' Empty filter with its fields cleared and a connection taken; nothing is read or written.
    ''' </summary>
    Public Sub New()
        clear()
        connection = CDatabaseManager.Create().GetConnection("kunde", "")
        transaction = Nothing
    End Sub

    ''' <summary>
    ''' Loads the row with this id. If none exists, isEmpty stays True and the fields keep the
    ''' values clear() gave them.
    ''' </summary>
    Public Sub New(ByVal _id As Integer)
        clear()
        connection = CDatabaseManager.Create().GetConnection("kunde", "")
        transaction = Nothing
        id = _id
        ' clear() runs first, so a missing row leaves defaults instead of leftover values.
        retrieve()
    End Sub
    ''' <summary>
    ''' Loads the filter whose name equals _filtername exactly. When nothing matches, id stays 0 and
    ''' isEmpty stays True.
    ''' </summary>
    Public Sub New(ByVal _filtername As String)
        clear()
        connection = CDatabaseManager.Create().GetConnection("kunde", "")
        transaction = Nothing
        name = _filtername
        retrieveByName()
    End Sub
#End Region
    ''' <summary>
    ''' Sets the switch whose key matches attribute. An unknown or misspelled key matches no Case,
    ''' so nothing changes and no error is raised.
    ''' </summary>
    Friend Sub SetValue(ByVal attribute As String, ByVal value As Boolean)
        Select Case attribute
            Case "sex"
                sex = value
            Case "christianName"
                christianName = value
            Case "familyName"
                familyName = value
            Case "zip"
                zip = value
            Case "city"
                city = value
            Case "state"
                state = value
            Case "eMail"
                eMail = value
            Case "mobil"
                mobil = value
            Case "birthdayMonth"
                birthdayMonth = value
            Case "age"
                age = value
            Case "stylist"
                stylist = value
            Case "regularCustomer"
                regularCustomer = value
            Case "action1"
                action1 = value
            Case "action2"
                action2 = value
            Case "action3"
                action3 = value
            Case "marked"
                marked = value
            Case "lastVisitSince"
                lastVisitSince = value
            Case "lastVisitLongerThan"
                lastVisitLongerThan = value
            Case "hasNewAppointment"
                hasNewAppointment = value
            Case "customerForColoration"
                customerForColoration = value
            Case "customerForWaves"
                customerForWaves = value
            Case "customerForCosmetics"
                customerForCosmetics = value
            Case "amountVisits"
                amountVisits = value
            Case "averageTurnover"
                averageTurnover = value
        End Select
    End Sub
    ''' <summary>
    ''' Returns the switch for a key. An unknown key falls through the Select without a Return, so
    ''' the function yields False, the same as a switch that is off.
    ''' </summary>
    Friend Function GetValue(ByVal attribute As String) As Boolean
        Select Case attribute
            Case "sex"
                Return sex
            Case "christianName"
                Return christianName
            Case "familyName"
                Return familyName
            Case "zip"
                Return zip
            Case "city"
                Return city
            Case "state"
                Return state
            Case "eMail"
                Return eMail
            Case "mobil"
                Return mobil
            Case "birthdayMonth"
                Return birthdayMonth
            Case "age"
                Return age
            Case "stylist"
                Return stylist
            Case "regularCustomer"
                Return regularCustomer
            Case "action1"
                Return action1
            Case "action2"
                Return action2
            Case "action3"
                Return action3
            Case "marked"
                Return marked
            Case "lastVisitSince"
                Return lastVisitSince
            Case "lastVisitLongerThan"
                Return lastVisitLongerThan
            Case "hasNewAppointment"
                Return hasNewAppointment
            Case "customerForColoration"
                Return customerForColoration
            Case "customerForWaves"
                Return customerForWaves
            Case "customerForCosmetics"
                Return customerForCosmetics
            Case "amountVisits"
                Return amountVisits
            Case "averageTurnover"
                Return averageTurnover
        End Select
    End Function
    ''' <summary>
    ''' Maps a switch key to its column name. For example "zip" gives "plz" and "amountVisits" gives
    ''' "anzahl_besuche", while keys such as "age" or "customerForWaves" come back unchanged. An
    ''' unknown key gives an empty string.
    ''' </summary>
    Friend Function GetColName(ByVal attribute As String) As String
        Select Case attribute
            Case "sex"
                Return "geschlecht"
            Case "christianName"
                Return "vorname"
            Case "familyName"
                Return "nachname"
            Case "zip"
                Return "plz"
            Case "city"
                Return "ort"
            Case "state"
                Return "aktiv"
            Case "eMail"
                Return "email"
            Case "mobil"
                Return "mobil"
            Case "stylist"
                Return "mitarbeiter"
            Case "regularCustomer"
                Return "stammkunde"
            Case "action1"
                Return "aktion_1"
            Case "action2"
                Return "aktion_2"
            Case "action3"
                Return "aktion_3"
            Case "marked"
                Return "markiert"
            Case "lastVisitSince"
                Return "lastVisitSince"
            Case "lastVisitLongerThan"
                Return "lastVisitLongerThan"
            Case "hasNewAppointment"
                ' This name contains a space, so wherever it is placed into SQL text it needs
                ' brackets to be read as one identifier.
                Return "naechster termin"
            Case "customerForColoration"
                Return "customerForColoration"
            Case "customerForWaves"
                Return "customerForWaves"
            Case "customerForCosmetics"
                Return "customerForCosmetics"
            Case "birthdayMonth"
                Return "birthdayMonth"
            Case "age"
                Return "age"
            Case "amountVisits"
                Return "anzahl_besuche"
            Case "averageTurnover"
                Return "averageTurnover"
            Case Else
                Return ""
        End Select
    End Function
    ''' <summary>
    ''' Resets id, name, every switch and isEmpty. hasError, errNo, connection and transaction are
    ''' left as they are.
    ''' </summary>
    Public Sub clear()
        id = 0
        name = ""
        sex = False
        christianName = False
        familyName = False
        zip = False
        city = False
        state = False
        eMail = False
        mobil = False
        birthdayMonth = False
        age = False
        stylist = False
        regularCustomer = False
        action1 = False
        action2 = False
        action3 = False
        marked = False
        lastVisitSince = False
        lastVisitLongerThan = False
        hasNewAppointment = False
        customerForColoration = False
        customerForWaves = False
        customerForCosmetics = False
        amountVisits = False
        averageTurnover = False
        isEmpty = True
    End Sub
    ''' <summary>
    ''' Stores the filter as a new row under a name no other row uses, then reads back the new id
    ''' into the id field.
    ''' </summary>
    Public Sub insert()
        hasError = False
        ' Each candidate is built from the original name, so "Color" becomes "Color1", then
        ' "Color2", and never "Color12". Each loop pass costs one ExistsName query.
        Dim _name As String = name
        Dim go As Integer = 1
        Try
            ' ExistsName returns False when its query fails, so a failing lookup ends the loop and
            ' the insert goes ahead with the current candidate.
            While ExistsName(_name)
                _name = name & go.ToString
                go += 1
            End While
            ' Writing the candidate back lets the caller see the name actually stored.
            name = _name

            ' The 25 placeholders take the name first, then the 24 switches in the order of the
            ' column list. name is bracketed in the SQL text.
            PrepareSelect("INSERT INTO [filter] ([name],sex,christianName,familyName,zip,city,state, eMail,mobil,birthdayMonth,age,stylist,regularCustomer,action1,action2,action3,marked, lastVisitSince,lastVisitLongerThan,hasNewAppointment,customerForColoration, customerForWaves,customerForCosmetics,amountVisits,averageTurnover) VALUES (@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10,@p11,@p12,@p13,@p14,@p15,@p16,@p17,@p18,@p19,@p20,@p21,@p22,@p23,@p24,@p25)")

            ' The AddParam calls must stay in the same order as @p1 to @p25. Moving one shifts
            ' every later value into the wrong column.
            AddParam("name", name, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("sex", sex, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("christianName", christianName, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("familyName", familyName, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("zip", zip, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("city", city, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("state", state, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("eMail", eMail, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("mobil", mobil, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("birthdayMonth", birthdayMonth, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("age", age, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("stylist", stylist, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("regularCustomer", regularCustomer, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("action1", action1, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("action2", action2, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("action3", action3, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("marked", marked, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("lastVisitSince", lastVisitSince, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("lastVisitLongerThan", lastVisitLongerThan, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("hasNewAppointment", hasNewAppointment, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("customerForColoration", customerForColoration, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("customerForWaves", customerForWaves, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("customerForCosmetics", customerForCosmetics, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("amountVisits", amountVisits, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("averageTurnover", averageTurnover, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)

            ExecuteSelect()
            ' GetId is read right after ExecuteSelect and before FinishSelect. If anything earlier
            ' throws, id keeps its old value.
            id = GetId()

            ' FinishSelect runs only on success, and the Catch path calls AbortSelect instead, so
            ' each prepared statement ends through exactly one of them.
            FinishSelect()
        Catch ex As Exception
            ' After a failure, name may already hold a numbered candidate that was never stored.
            hasError = True
            AbortSelect()
        End Try
    End Sub
    ''' <summary>
    ''' Loads the row for the current id. With no match, every field keeps its value and isEmpty
    ''' stays True.
    ''' </summary>
    Public Sub retrieve()
        Try
            PrepareSelect("SELECT * FROM [filter] WHERE id=@p1")
            AddParam("id", id, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            If ExecuteSelect() Then
                ' Only the first row the reader returns is used.
                If Read() Then
                    id = CInt(Value("id", DbType.Int32))
                    name = CStr(Value("name", DbType.AnsiString))
                    ' Every column goes through CBool, whatever DbType hint is passed to Value, so
                    ' a stored string, byte or number becomes True or False by CBool's rules. A
                    ' DBNull value throws and is caught below; fields assigned before it stay
                    ' overwritten and isEmpty stays True.
                    sex = CBool(Value("sex", DbType.Byte))
                    christianName = CBool(Value("christianName", DbType.AnsiString))
                    familyName = CBool(Value("familyName", DbType.AnsiString))
                    zip = CBool(Value("zip", DbType.AnsiString))
                    city = CBool(Value("city", DbType.AnsiString))
                    state = CBool(Value("state", DbType.AnsiString))
                    eMail = CBool(Value("eMail", DbType.Boolean))
                    mobil = CBool(Value("mobil", DbType.Boolean))
                    birthdayMonth = CBool(Value("birthdayMonth", DbType.Byte))
                    age = CBool(Value("age", DbType.Byte))
                    stylist = CBool(Value("stylist", DbType.Int32))
                    regularCustomer = CBool(Value("regularCustomer", DbType.Boolean))
                    action1 = CBool(Value("action1", DbType.AnsiString))
                    action2 = CBool(Value("action2", DbType.AnsiString))
                    action3 = CBool(Value("action3", DbType.AnsiString))
                    marked = CBool(Value("marked", DbType.Boolean))
                    lastVisitSince = CBool(Value("lastVisitSince", DbType.Int32))
                    lastVisitLongerThan = CBool(Value("lastVisitLongerThan", DbType.Int32))
                    hasNewAppointment = CBool(Value("hasNewAppointment", DbType.Boolean))
                    customerForColoration = CBool(Value("customerForColoration", DbType.Boolean))
                    customerForWaves = CBool(Value("customerForWaves", DbType.Boolean))
                    customerForCosmetics = CBool(Value("customerForCosmetics", DbType.Boolean))
                    amountVisits = CBool(Value("amountVisits", DbType.Boolean))
                    averageTurnover = CBool(Value("averageTurnover", DbType.Boolean))
                    ' Set only after every column has converted, so it marks a complete load.
                    isEmpty = False
                End If
            End If
            FinishSelect()
        Catch ex As Exception
            ' hasError is set here but not cleared when this method starts.
            hasError = True
            AbortSelect()
        End Try
    End Sub
    ''' <summary>
    ''' Same load as retrieve, but keyed on the exact name and used by the name constructor. If
    ''' several rows share the name, only the first row read is used, and id is taken from it.
    ''' </summary>
    Private Sub retrieveByName()
        Try
            PrepareSelect("SELECT * FROM [filter] WHERE name=@p1")
            AddParam("name", name, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            If ExecuteSelect() Then
                If Read() Then
                    id = CInt(Value("id", DbType.Int32))
                    name = CStr(Value("name", DbType.AnsiString))
                    sex = CBool(Value("sex", DbType.Byte))
                    christianName = CBool(Value("christianName", DbType.AnsiString))
                    familyName = CBool(Value("familyName", DbType.AnsiString))
                    zip = CBool(Value("zip", DbType.AnsiString))
                    city = CBool(Value("city", DbType.AnsiString))
                    state = CBool(Value("state", DbType.AnsiString))
                    eMail = CBool(Value("eMail", DbType.Boolean))
                    mobil = CBool(Value("mobil", DbType.Boolean))
                    birthdayMonth = CBool(Value("birthdayMonth", DbType.Byte))
                    age = CBool(Value("age", DbType.Byte))
                    stylist = CBool(Value("stylist", DbType.Int32))
                    regularCustomer = CBool(Value("regularCustomer", DbType.Boolean))
                    action1 = CBool(Value("action1", DbType.AnsiString))
                    action2 = CBool(Value("action2", DbType.AnsiString))
                    action3 = CBool(Value("action3", DbType.AnsiString))
                    marked = CBool(Value("marked", DbType.Boolean))
                    lastVisitSince = CBool(Value("lastVisitSince", DbType.Int32))
                    lastVisitLongerThan = CBool(Value("lastVisitLongerThan", DbType.Int32))
                    hasNewAppointment = CBool(Value("hasNewAppointment", DbType.Boolean))
                    customerForColoration = CBool(Value("customerForColoration", DbType.Boolean))
                    customerForWaves = CBool(Value("customerForWaves", DbType.Boolean))
                    customerForCosmetics = CBool(Value("customerForCosmetics", DbType.Boolean))
                    amountVisits = CBool(Value("amountVisits", DbType.Boolean))
                    averageTurnover = CBool(Value("averageTurnover", DbType.Boolean))
                    isEmpty = False
                End If
            End If
            FinishSelect()
        Catch ex As Exception
            hasError = True
            AbortSelect()
        End Try
    End Sub
    ''' <summary>
    ''' Reports whether any row already uses _name, reading only the id column. A query error gives
    ''' False and does not touch hasError.
    ''' </summary>
    Private Function ExistsName(ByVal _name As String) As Boolean
        Dim ret As Boolean = False
        Try
            PrepareSelect("SELECT id FROM [filter] WHERE name=@p1")
            AddParam("name", _name, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            If ExecuteSelect() Then
                If Read() Then ret = True
            End If
            FinishSelect()
        Catch ex As Exception
            AbortSelect()
            ret = False
        End Try
        Return ret
    End Function
    ''' <summary>
    ''' Rewrites every column of the row whose id equals the current id, name included. Unlike
    ''' insert, it does not check the name against other rows. With id 0, or an id that has no row,
    ''' the statement matches nothing and this code raises no error.
    ''' </summary>
    Public Sub update()
        hasError = False
        Try
            ' The placeholders run name, then the 24 switches, then id as @p26, and the AddParam
            ' calls below follow that order with id last.
            PrepareSelect("UPDATE [filter] SET [name]=@p1, sex=@p2, christianName=@p3, familyName=@p4, zip=@p5, city=@p6, state=@p7, eMail=@p8, mobil=@p9, birthdayMonth=@p10, age=@p11, stylist=@p12, regularCustomer=@p13, action1=@p14, action2=@p15, action3=@p16, marked=@p17, lastVisitSince=@p18, lastVisitLongerThan=@p19, hasNewAppointment=@p20, customerForColoration=@p21, customerForWaves=@p22, customerForCosmetics=@p23, amountVisits=@p24, averageTurnover=@p25 WHERE id=@p26")
            AddParam("name", name, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("sex", sex, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("christianName", christianName, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("familyName", familyName, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("zip", zip, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("city", city, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("state", state, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("eMail", eMail, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("mobil", mobil, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("birthdayMonth", birthdayMonth, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("age", age, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("stylist", stylist, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("regularCustomer", regularCustomer, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("action1", action1, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("action2", action2, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("action3", action3, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("marked", marked, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("lastVisitSince", lastVisitSince, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("lastVisitLongerThan", lastVisitLongerThan, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("hasNewAppointment", hasNewAppointment, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("customerForColoration", customerForColoration, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("customerForWaves", customerForWaves, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("customerForCosmetics", customerForCosmetics, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("amountVisits", amountVisits, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("averageTurnover", averageTurnover, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("id", id, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            ExecuteSelect()
            FinishSelect()
        Catch ex As Exception
            hasError = True
            AbortSelect()
        End Try
    End Sub
    ''' <summary>
    ''' Returns False only if an exception was caught, so a delete that matches no row still returns
    ''' True. hasError is left unchanged, and the fields keep their values, so the object still
    ''' holds the deleted filter.
    ''' </summary>
    Public Function delete() As Boolean
        Dim ret As Boolean = True
        Try
            PrepareSelect("DELETE FROM [filter] WHERE id=@p1")
            AddParam("id", id, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            ExecuteSelect()
            FinishSelect()
        Catch ex As Exception
            AbortSelect()
            ret = False
        End Try
        Return ret
    End Function
    ''' <summary>
    ''' Lists the keys of the switches that are True, in the fixed field order. For example, with
    ''' only zip and marked set it returns "zip" then "marked", and after clear() it is empty. Each
    ''' key can be passed to GetValue, SetValue or GetColName.
    ''' </summary>
    Public Function GetAllActiveAttributes() As List(Of String)
        Dim _list As List(Of String) = New List(Of String)
        If sex Then _list.Add("sex")
        If christianName Then _list.Add("christianName")
        If familyName Then _list.Add("familyName")
        If zip Then _list.Add("zip")
        If city Then _list.Add("city")
        If state Then _list.Add("state")
        If eMail Then _list.Add("eMail")
        If mobil Then _list.Add("mobil")
        If birthdayMonth Then _list.Add("birthdayMonth")
        If age Then _list.Add("age")
        If stylist Then _list.Add("stylist")
        If regularCustomer Then _list.Add("regularCustomer")
        If action1 Then _list.Add("action1")
        If action2 Then _list.Add("action2")
        If action3 Then _list.Add("action3")
        If marked Then _list.Add("marked")
        If lastVisitSince Then _list.Add("lastVisitSince")
        If lastVisitLongerThan Then _list.Add("lastVisitLongerThan")
        If hasNewAppointment Then _list.Add("hasNewAppointment")
        If customerForColoration Then _list.Add("customerForColoration")
        If customerForWaves Then _list.Add("customerForWaves")
        If customerForCosmetics Then _list.Add("customerForCosmetics")
        If amountVisits Then _list.Add("amountVisits")
        If averageTurnover Then _list.Add("averageTurnover")
        Return _list
    End Function
End Class
