' Holds one row of customer-search criteria from the filter_details table. It loads, inserts,
' updates and deletes that row, and turns each criterion into a WHERE fragment over customer
' columns. Every database method follows the same sequence inherited from CDbObjectGeneric:
' PrepareSelect with the statement, then AddParam in placeholder order, then ExecuteSelect, then
' FinishSelect, with AbortSelect in the Catch instead. GetWhere reads a field through GetValue,
' which maps the -1/1/2 flags to Nothing/True/False through bool, so a flag left at -1, or a text
' field left empty, yields no fragment. Text criteria accept * wildcards and a localized negation
' prefix. Age and visit-count criteria accept several comparisons joined by a localized "and"
' word.
Imports System.Data.OleDb

Public Class CFilterCustomerDetail
    Inherits CDbObjectGeneric

    ''' <summary>
    ''' Primary key of the row. It is 0 until insert or retrieve sets it, and update and delete
    ''' select by it.
    ''' </summary>
    Public id As Int32 = 0
    ''' <summary>
    ''' Parent filter these criteria belong to. retrieveList and deleteAllOfFilter select rows by
    ''' this value.
    ''' </summary>
    Public filterID As Int32
    ''' <summary>
    ''' Compared directly with the geschlecht column. Because it is an Int32 and not a flag,
    ''' GetWhere still builds a clause when it is 0.
    ''' </summary>
    Public sex As Int32
    ''' <summary>
    ''' Free text matched with LIKE. It may start with the localized negation word and may contain *
    ''' as a wildcard.
    ''' </summary>
    Public christianName As String
    Public familyName As String
    Public zip As String
    Public city As String
    Public state As String
    ''' <summary>
    ''' For this and the other -1/1/2 fields, GetValue passes the number through bool, so 1 becomes
    ''' True, 2 becomes False and -1 becomes Nothing, which GetWhere skips.
    ''' </summary>
    Public eMail As Int32 ' -1 = unwichtig 1 = mit eMail    2 = ohne eMail 
    Public mobil As Int32 ' -1 = unwichtig 1 = mit mobil    2 = ohne mobil
    ''' <summary>
    ''' Compared with MONTH(geburtstag), so 1 to 12 correspond to calendar months.
    ''' </summary>
    Public birthdayMonth As Int32
    ''' <summary>
    ''' One or more comparisons such as "&gt;=30", separated by the localized "and" word. GetWhere
    ''' turns each comparison into a condition on birth year.
    ''' </summary>
    Public age As String
    Public stylist As Int32
    Public regularCustomer As Int32 ' -1 = unwichtig 1 = Stammkunde    2 = kein Stammkunde 
    Public action1 As String
    Public action2 As String
    Public action3 As String
    Public marked As Int32 ' -1 = unwichtig 1 = markiert    2 = nicht markiert 
    ''' <summary>
    ''' Index 0 to 9 into a fixed list of periods in GetWhere, running from 7 days (index 0) to 1
    ''' year (index 9). lastVisitLongerThan uses the same list.
    ''' </summary>
    Public lastVisitSince As Int32
    Public lastVisitLongerThan As Int32
    Public hasNewAppointment As Int32   ' -1 = unwichtig und 1 = hat neuen termin  2 = hat keinen neuen termin
    Public customerForColoration As Int32   ' -1 = unwichtig und 1 kunde für coloration 2 = kein Kunde für Coloration
    Public customerForWaves As Int32        ' -1 = unwichtig und 1 kunde für dauerwelle 2 = kein Kunde für Dauerwelle
    Public customerForCosmetics As Int32    ' -1 = unwichtig und 1 kunde für kosmetik 2 = kein Kunde für Kosmetik
    ''' <summary>
    ''' Same comparison syntax as age, but the numbers are compared directly with anzahl_besuche.
    ''' </summary>
    Public amountVisits As String
    Public averageTurnover As String
    ''' <summary>
    ''' Reset to 0 at the start of insert and update, and set to -1 when insert, update or retrieve
    ''' throws. retrieve does not reset it first.
    ''' </summary>
    Public hasError As Int32
    ''' <summary>
    ''' -1 after clear and in clones; 0 only after a database row has been read into the object.
    ''' </summary>
    Friend isEmpty As Int32

    ''' <summary>
    ''' The next three fields are localized words loaded in init. _not is the prefix that turns LIKE
    ''' into NOT LIKE, and _and separates comparisons in age and amountVisits.
    ''' </summary>
    Private _and As String
    Private _or As String
    Private _not As String

    ''' <summary>
    ''' Creates blank criteria with everything at clear's defaults. Nothing is read from the
    ''' database.
    ''' </summary>
    Public Sub New()
        init()
    End Sub

    ''' <summary>
    ''' Loads the row with the given id. If no row matches, the fields keep clear's defaults and
    ''' isEmpty stays -1.
    ''' </summary>
    Public Sub New(ByVal _id As Int32)
        init()
        id = _id
        retrieve()
    End Sub

    ''' <summary>
    ''' clear runs first so every field has a defined default. The object then gets a connection to
    ''' the "kunde" database and no transaction, and reads the localization entries 22 to 24 of
    ''' customer.cfg.
    ''' </summary>
    Private Sub init()
        clear()
        connection = CDatabaseManager.Create().getConnection("kunde", "")
        transaction = Nothing
        _not = LocalizationManager.GetLocalizedString("customer.cfg", 22)
        _and = LocalizationManager.GetLocalizedString("customer.cfg", 23)
        _or = LocalizationManager.GetLocalizedString("customer.cfg", 24)
    End Sub

    ''' <summary>
    ''' Copies every criterion, but not id or hasError. The copy therefore has id 0 from its
    ''' constructor, so insert on it adds a new row, and update targets id 0 unless id is set first.
    ''' </summary>
    Friend Function Clone() As CFilterCustomerDetail
        Dim detail As New CFilterCustomerDetail
        detail.filterID = filterID
        detail.sex = sex
        detail.christianName = christianName
        detail.familyName = familyName
        detail.zip = zip
        detail.city = city
        detail.state = state
        detail.eMail = eMail
        detail.mobil = mobil
        detail.birthdayMonth = birthdayMonth
        detail.age = age
        detail.stylist = stylist
        detail.regularCustomer = regularCustomer
        detail.action1 = action1
        detail.action2 = action2
        detail.action3 = action3
        detail.marked = marked
        detail.lastVisitSince = lastVisitSince
        detail.lastVisitLongerThan = lastVisitLongerThan
        detail.hasNewAppointment = hasNewAppointment
        detail.customerForColoration = customerForColoration
        detail.customerForWaves = customerForWaves
        detail.customerForCosmetics = customerForCosmetics
        detail.amountVisits = amountVisits
        detail.averageTurnover = averageTurnover
        detail.isEmpty = -1

        Return detail
    End Function

    ''' <summary>
    ''' Normalizes a flag value to True, False or Nothing. A Boolean passes through, the strings
    ''' "true" and "false" map to their Boolean, and integers 1 and 2 map to True and False.
    ''' Anything else, for example the integer -1 or the string "yes", returns Nothing.
    ''' </summary>
    Private Function [bool](ByVal value As Object) As Object
        Dim typ As String = value.GetType().Name
        Dim b As Object = Nothing
        If typ = "Boolean" Then
            b = value
        ElseIf typ = "String" Then
            If value = "true" Then b = True
            If value = "false" Then b = False
        ElseIf typ.Contains("Int") Then
            If value = 1 Then
                b = True
            ElseIf value = 2 Then
                b = False
            End If
        End If
        Return b
    End Function


    ''' <summary>
    ''' Sets a field by its name with late-bound conversion to the field's type. An unknown name is
    ''' ignored, id and hasError cannot be set this way, and a value that cannot be converted
    ''' throws.
    ''' </summary>
    Friend Sub SetValue(ByVal attribute As String, ByVal value As Object)
        Select Case attribute
            Case "filterID" : filterID = value
            Case "sex" : sex = value
            Case "christianName" : christianName = value
            Case "familyName" : familyName = value
            Case "zip" : zip = value
            Case "city" : city = value
            Case "state" : state = value
            Case "eMail" : eMail = value
            Case "mobil" : mobil = value
            Case "birthdayMonth" : birthdayMonth = value
            Case "age" : age = value
            Case "stylist" : stylist = value
            Case "regularCustomer" : regularCustomer = value
            Case "action1" : action1 = value
            Case "action2" : action2 = value
            Case "action3" : action3 = value
            Case "marked" : marked = value
            Case "lastVisitSince" : lastVisitSince = value
            Case "lastVisitLongerThan" : lastVisitLongerThan = value
            Case "hasNewAppointment" : hasNewAppointment = value
            Case "customerForColoration" : customerForColoration = value
            Case "customerForWaves" : customerForWaves = value
            Case "customerForCosmetics" : customerForCosmetics = value
            Case "amountVisits" : amountVisits = value
            Case "averageTurnover" : averageTurnover = value
        End Select
    End Sub

    ''' <summary>
    ''' Reads a field by its name. Tri-state flags come back as True, False or Nothing through bool,
    ''' and other fields come back unchanged. filterID, id and unknown names fall through to
    ''' Nothing.
    ''' </summary>
    Friend Function GetValue(ByVal attribute As String) As Object
        Dim v As Object
        Select Case attribute
            Case "sex" : Return sex
            Case "christianName" : Return christianName
            Case "familyName" : Return familyName
            Case "zip" : Return zip
            Case "city" : Return city
            Case "state" : Return state
            ' Assigning to the Object v boxes the Int32, so bool sees the type name Int32 and
            ' applies the 1/2 mapping.
            Case "eMail" : v = eMail : Return [bool](v)
            Case "mobil" : v = mobil : Return [bool](v)
            Case "birthdayMonth" : Return birthdayMonth
            Case "age" : Return age
            Case "stylist" : Return stylist
            Case "regularCustomer" : v = regularCustomer : Return [bool](v)
            Case "action1" : Return action1
            Case "action2" : Return action2
            Case "action3" : Return action3
            Case "marked" : v = marked : Return [bool](v)
            Case "lastVisitSince" : Return lastVisitSince
            Case "lastVisitLongerThan" : Return lastVisitLongerThan
            Case "hasNewAppointment" : v = hasNewAppointment : Return [bool](v)
            Case "customerForColoration" : v = customerForColoration : Return [bool](v)
            Case "customerForWaves" : v = customerForWaves : Return [bool](v)
            Case "customerForCosmetics" : v = customerForCosmetics : Return [bool](v)
            Case "amountVisits" : Return amountVisits
            Case "averageTurnover" : Return averageTurnover
        End Select
        ' Reached for names without a case. GetWhere then returns Nothing for such a name.
        Return Nothing
    End Function

    ''' <summary>
    ''' Flags become -1 (ignore), text becomes "", and numbers become 0. GetWhere skips "" and
    ''' Nothing, so a cleared object adds no text or flag criteria.
    ''' </summary>
    Public Sub clear()
        id = 0
        filterID = 0
        sex = 0
        christianName = ""
        familyName = ""
        zip = ""
        city = ""
        state = ""
        eMail = -1
        mobil = -1
        birthdayMonth = 0
        age = ""
        stylist = 0
        regularCustomer = -1
        action1 = ""
        action2 = ""
        action3 = ""
        marked = -1
        lastVisitSince = 0
        lastVisitLongerThan = 0
        hasNewAppointment = -1
        customerForColoration = -1
        customerForWaves = -1
        customerForCosmetics = -1
        amountVisits = ""
        averageTurnover = ""
        isEmpty = -1
    End Sub

    ''' <summary>
    ''' Adds a new row with the current criteria and stores its generated key in id. On an
    ''' exception, id keeps its previous value and hasError becomes -1.
    ''' </summary>
    Public Sub insert()
        hasError = 0
        Try
            ' The 25 placeholders follow the column list in order.
            PrepareSelect("INSERT INTO [filter_details] (filterID,sex,christianName,familyName,zip,city,state, eMail,mobil,birthdayMonth,age,stylist,regularCustomer,action1,action2,action3,marked, lastVisitSince," &
                          "lastVisitLongerThan,hasNewAppointment,customerForColoration, customerForWaves,customerForCosmetics,amountVisits," &
                          "averageTurnover) VALUES (@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10,@p11,@p12,@p13,@p14,@p15,@p16,@p17,@p18,@p19," &
                          "@p20,@p21,@p22,@p23,@p24,@p25)")
            ' The names given to AddParam differ from the @pN placeholders, so the order of these
            ' calls must match the placeholder order in the statement.
            AddParam("filterID", filterID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("sex", sex, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("christianName", christianName, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("familyName", familyName, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("zip", zip, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("city", city, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("state", state, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("email", eMail, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("mobil", mobil, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("birthdayMonth", birthdayMonth, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("age", age, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("stylist", stylist, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("regularCustomer", regularCustomer, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("action1", action1, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("action2", action2, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("action3", action3, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("marked", marked, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("lastVisitSince", lastVisitSince, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("lastVisitLongerThan", lastVisitLongerThan, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("hasNewAppointment", hasNewAppointment, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("customerForColoration", customerForColoration, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("customerForWaves", customerForWaves, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("customerForCosmetics", customerForCosmetics, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("amountVisits", amountVisits, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("averageTurnover", averageTurnover, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            ExecuteSelect()
            ' GetId is read after ExecuteSelect and before FinishSelect closes the statement.
            id = GetId()
            FinishSelect()
        Catch ex As Exception
            hasError = -1
            AbortSelect()
        End Try
    End Sub

    ''' <summary>
    ''' Replaces all fields with the stored row for id, and sets isEmpty to 0 only when a row is
    ''' read. With no match, the fields stay as they were.
    ''' </summary>
    Public Sub retrieve()
        Try
            PrepareSelect("SELECT * FROM [filter_details] WHERE id=@p1")
            AddParam("id", id, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            ' ExecuteSelect's result decides whether any reading is attempted; a False result
            ' skips straight to FinishSelect.
            If ExecuteSelect() Then
                If Read() Then
                    id = Value("id", DbType.Int32)
                    filterID = Value("filterID", DbType.Int32)
                    sex = Value("sex", DbType.Int32)
                    christianName = Value("christianName", DbType.AnsiString)
                    familyName = Value("familyName", DbType.AnsiString)
                    zip = Value("zip", DbType.AnsiString)
                    city = Value("city", DbType.AnsiString)
                    state = Value("state", DbType.AnsiString)
                    eMail = Value("eMail", DbType.Int32)
                    mobil = Value("mobil", DbType.Int32)
                    birthdayMonth = Value("birthdayMonth", DbType.Int32)
                    age = Value("age", DbType.AnsiString)
                    stylist = Value("stylist", DbType.Int32)
                    regularCustomer = Value("regularCustomer", DbType.Int32)
                    action1 = Value("action1", DbType.AnsiString)
                    action2 = Value("action2", DbType.AnsiString)
                    action3 = Value("action3", DbType.AnsiString)
                    marked = Value("marked", DbType.Int32)
                    lastVisitSince = Value("lastVisitSince", DbType.Int32)
                    lastVisitLongerThan = Value("lastVisitLongerThan", DbType.Int32)
                    hasNewAppointment = Value("hasNewAppointment", DbType.Int32)
                    customerForColoration = Value("customerForColoration", DbType.Int32)
                    customerForWaves = Value("customerForWaves", DbType.Int32)
                    customerForCosmetics = Value("customerForCosmetics", DbType.Int32)
                    amountVisits = Value("amountVisits", DbType.AnsiString)
                    averageTurnover = Value("averageTurnover", DbType.AnsiString)
                    isEmpty = 0
                End If
            End If
            FinishSelect()
        Catch ex As Exception
            hasError = -1
            AbortSelect()
        End Try
    End Sub

    ''' <summary>
    ''' Returns one object per row of the given filter: an empty list when the filter has no rows,
    ''' and Nothing when ExecuteSelect returns False or an exception occurs. The calling instance's
    ''' own fields are not changed, and hasError is not touched.
    ''' </summary>
    Public Function retrieveList(ByVal _filterID As Int32) As List(Of CFilterCustomerDetail)
        Dim list As List(Of CFilterCustomerDetail) = Nothing
        Try
            PrepareSelect("SELECT * FROM [filter_details] WHERE filterID=@p1")
            AddParam("filterID", _filterID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            If ExecuteSelect() Then
                list = New List(Of CFilterCustomerDetail)
                Dim detail As CFilterCustomerDetail
                While Read()
                    ' Each New runs init, so every list element gets its own connection from
                    ' CDatabaseManager and its own localized words before its fields are
                    ' overwritten.
                    detail = New CFilterCustomerDetail
                    detail.id = Value("id", DbType.Int32)
                    detail.filterID = Value("filterID", DbType.Int32)
                    detail.sex = Value("sex", DbType.Int32)
                    detail.christianName = Value("christianName", DbType.AnsiString)
                    detail.familyName = Value("familyName", DbType.AnsiString)
                    detail.zip = Value("zip", DbType.AnsiString)
                    detail.city = Value("city", DbType.AnsiString)
                    detail.state = Value("state", DbType.AnsiString)
                    detail.eMail = Value("eMail", DbType.Int32)
                    detail.mobil = Value("mobil", DbType.Int32)
                    detail.birthdayMonth = Value("birthdayMonth", DbType.Int32)
                    detail.age = Value("age", DbType.AnsiString)
                    detail.stylist = Value("stylist", DbType.Int32)
                    detail.regularCustomer = Value("regularCustomer", DbType.Int32)
                    detail.action1 = Value("action1", DbType.AnsiString)
                    detail.action2 = Value("action2", DbType.AnsiString)
                    detail.action3 = Value("action3", DbType.AnsiString)
                    detail.marked = Value("marked", DbType.Int32)
                    detail.lastVisitSince = Value("lastVisitSince", DbType.Int32)
                    detail.lastVisitLongerThan = Value("lastVisitLongerThan", DbType.Int32)
                    detail.hasNewAppointment = Value("hasNewAppointment", DbType.Int32)
                    detail.customerForColoration = Value("customerForColoration", DbType.Int32)
                    detail.customerForWaves = Value("customerForWaves", DbType.Int32)
                    detail.customerForCosmetics = Value("customerForCosmetics", DbType.Int32)
                    detail.amountVisits = Value("amountVisits", DbType.AnsiString)
                    detail.averageTurnover = Value("averageTurnover", DbType.AnsiString)
                    detail.isEmpty = 0
                    list.Add(detail)
                End While
            End If
            FinishSelect()
        Catch ex As Exception
            AbortSelect()
        End Try
        Return list
    End Function

    ''' <summary>
    ''' Writes all 25 criteria back to the row whose key is id. An exception sets hasError to -1 and
    ''' aborts the statement.
    ''' </summary>
    Public Sub update()
        hasError = 0
        Try
            PrepareSelect("UPDATE [filter_details] SET filterID=@p1, " &
                        "sex=@p2, " &
                        "christianName=@p3, " &
                        "familyName=@p4, " &
                        "zip=@p5, " &
                        "city=@p6, " &
                        "state=@p7, " &
                        "eMail=@p8, " &
                        "mobil=@p9, " &
                        "birthdayMonth=@p10, " &
                        "age=@p11, " &
                        "stylist=@p12, " &
                        "regularCustomer=@p13, " &
                        "action1=@p14, " &
                        "action2=@p15, " &
                        "action3=@p16, " &
                        "marked=@p17, " &
                        "lastVisitSince=@p18, " &
                        "lastVisitLongerThan=@p19, " &
                        "hasNewAppointment=@p20, " &
                        "customerForColoration=@p21, " &
                        "customerForWaves=@p22, " &
                        "customerForCosmetics=@p23, " &
                        "amountVisits=@p24, " &
                        "averageTurnover=@p25 WHERE id=@p26")
            AddParam("filterID", filterID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("sex", sex, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("christianName", christianName, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("familyName", familyName, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("zip", zip, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("city", city, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("state", state, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("email", eMail, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("mobil", mobil, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("birthdayMonth", birthdayMonth, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("age", age, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("stylist", stylist, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("regularCustomer", regularCustomer, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("action1", action1, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("action2", action2, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("action3", action3, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("marked", marked, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("lastVisitSince", lastVisitSince, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("lastVisitLongerThan", lastVisitLongerThan, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("hasNewAppointment", hasNewAppointment, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("customerForColoration", customerForColoration, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("customerForWaves", customerForWaves, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("customerForCosmetics", customerForCosmetics, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("amountVisits", amountVisits, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            AddParam("averageTurnover", averageTurnover, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            ' id is added last because it fills @p26 in the WHERE clause, which comes after the 25
            ' SET placeholders.
            AddParam("id", id, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            ExecuteSelect()
            FinishSelect()
        Catch ex As Exception
            hasError = -1
            AbortSelect()
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the row with this id. It returns False only when an exception occurs; deleting zero
    ''' rows still returns True.
    ''' </summary>
    Public Function delete() As Boolean
        Dim bResult As Boolean = True
        Try
            PrepareSelect("DELETE FROM [filter_details] WHERE id=@p1")
            AddParam("id", id, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            ExecuteSelect()
            FinishSelect()
        Catch ex As Exception
            AbortSelect()
            bResult = False
        End Try
        Return bResult
    End Function

    ''' <summary>
    ''' Deletes every criteria row of a filter. An argument of 0, the default, falls back to this
    ''' object's own filterID, so for example deleteAllOfFilter() with filterID 12 deletes all rows
    ''' with filterID 12.
    ''' </summary>
    Public Function deleteAllOfFilter(Optional ByVal _filterID As Int32 = 0) As Boolean
        Dim bResult As Boolean = True
        If (_filterID = 0) Then _filterID = filterID

        Try
            PrepareSelect("DELETE FROM [filter_details] WHERE filterID=@p1")
            AddParam("filterID", _filterID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            ExecuteSelect()
            FinishSelect()
        Catch ex As Exception
            AbortSelect()
            bResult = False
        End Try
        Return bResult
    End Function

    ''' <summary>
    ''' Converts * to the SQL wildcard % and makes the pattern a prefix match by appending % unless
    ''' the text already ends with %. For example, "Mü*er" becomes "Mü%er%" and "Berlin" becomes
    ''' "Berlin%".
    ''' </summary>
    Private Function wildcard(ByVal str As String) As String
        str = str.Replace("*", "%")
        If Microsoft.VisualBasic.Right(str, 1) <> "%" Then
            str = str & "%"
        End If
        Return (str)
    End Function

    ''' <summary>
    ''' Builds one WHERE fragment and its parameters for a single criterion. A non-zero Index is
    ''' appended to the parameter names so several criteria of the same kind can share one query. It
    ''' returns Nothing when the field is unset or its case builds nothing.
    ''' </summary>
    Friend Function GetWhere(ByVal attribute As String, Optional ByVal Index As Integer = 0) As CWhereTupel
        Dim Searchtext As String = ""
        Dim sqlWhere As CWhereTupel = Nothing
        Dim value As String
        Dim v As Object = GetValue(attribute)
        ' With Index 2, for example, the first-name parameter is named "vorname2"; with Index 0
        ' there is no suffix.
        Dim i As String = IIf(Index = 0, "", Index.ToString)
        Dim _id As Integer = 1

        ' Stops on Nothing, which covers flags at -1, and on empty text. Numeric fields such as
        ' sex or birthdayMonth at 0 pass this check.
        If v Is Nothing OrElse (v.GetType.Name = "String" AndAlso v = "") Then Return Nothing

        Select Case attribute
            Case "sex"
                sqlWhere = New CWhereTupel("geschlecht=@geschlecht" & i, "geschlecht" & i, v, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            Case "christianName"
                ' The negation prefix is tested after wildcard, and the rest after the prefix
                ' becomes the pattern. For example, the negation word followed by "Mei*" becomes
                ' the parameter "Mei%" with vorname NOT LIKE.
                value = wildcard(v)
                If Microsoft.VisualBasic.Left(value, _not.Length) = _not Then
                    value = Microsoft.VisualBasic.Mid(value, _not.Length + 1)
                    sqlWhere = New CWhereTupel("vorname NOT LIKE @vorname" & i, "vorname" & i, value, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                Else
                    sqlWhere = New CWhereTupel("vorname LIKE @vorname" & i, "vorname" & i, value, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                End If
            Case "familyName"
                value = wildcard(v)
                If Microsoft.VisualBasic.Left(value, _not.Length) = _not Then
                    value = Microsoft.VisualBasic.Mid(value, _not.Length + 1)
                    sqlWhere = New CWhereTupel("nachname NOT LIKE @nachname" & i, "nachname" & i, value, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                Else
                    sqlWhere = New CWhereTupel("nachname LIKE @nachname" & i, "nachname" & i, value, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                End If
            Case "zip"
                value = wildcard(v)
                If Microsoft.VisualBasic.Left(value, _not.Length) = _not Then
                    value = Microsoft.VisualBasic.Mid(value, _not.Length + 1)
                    sqlWhere = New CWhereTupel("plz NOT LIKE @plz" & i, "plz" & i, value, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                Else
                    sqlWhere = New CWhereTupel("plz LIKE @plz" & i, "plz" & i, value, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                End If
            Case "city"
                value = wildcard(v)
                If Microsoft.VisualBasic.Left(value, _not.Length) = _not Then
                    value = Microsoft.VisualBasic.Mid(value, _not.Length + 1)
                    sqlWhere = New CWhereTupel("ort NOT LIKE @ort" & i, "ort" & i, value, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                Else
                    sqlWhere = New CWhereTupel("ort LIKE @ort" & i, "ort" & i, value, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                End If
            Case "state"
            ' Tests presence by comparing against an empty string. True keeps customers whose
            ' email is not empty, and False keeps those whose email is empty. Under SQL comparison
            ' rules, a NULL email satisfies neither condition.
            Case "eMail"
                value = ""
                If v = True Then
                    sqlWhere = New CWhereTupel("email <> @email" & i, "email" & i, value, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                Else
                    sqlWhere = New CWhereTupel("email = @email" & i, "email" & i, value, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                End If
            ' Same presence test as eMail, applied to the mobil column.
            Case "mobil"
                value = ""
                If v = True Then
                    sqlWhere = New CWhereTupel("mobil <> @mobil" & i, "mobil" & i, value, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                Else
                    sqlWhere = New CWhereTupel("mobil = @mobil" & i, "mobil" & i, value, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                End If
            ' Exact match on the employee column using the stored number.
            Case "stylist"
                sqlWhere = New CWhereTupel("mitarbeiter=@mitarbeiter" & i, "mitarbeiter" & i, v, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            Case "regularCustomer"
                ' v is already True or False from bool and is sent as a Boolean parameter.
                sqlWhere = New CWhereTupel("stammkunde=@stammkunde" & i, "stammkunde" & i, v, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            Case "action1"
                value = wildcard(v)
                If Microsoft.VisualBasic.Left(value, _not.Length) = _not Then
                    value = Microsoft.VisualBasic.Mid(value, _not.Length + 1)
                    sqlWhere = New CWhereTupel("aktion_1 NOT LIKE @aktion_1" & i, "aktion_1" & i, value, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                Else
                    sqlWhere = New CWhereTupel("aktion_1 LIKE @aktion_1" & i, "aktion_1" & i, value, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                End If
            Case "action2"
                value = wildcard(v)
                If Microsoft.VisualBasic.Left(value, _not.Length) = _not Then
                    value = Microsoft.VisualBasic.Mid(value, _not.Length + 1)
                    sqlWhere = New CWhereTupel("aktion_2 NOT LIKE @aktion_2" & i, "aktion_2" & i, value, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                Else
                    sqlWhere = New CWhereTupel("aktion_2 LIKE @aktion_2" & i, "aktion_2" & i, value, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                End If
            Case "action3"
                value = wildcard(v)
                If Microsoft.VisualBasic.Left(value, _not.Length) = _not Then
                    value = Microsoft.VisualBasic.Mid(value, _not.Length + 1)
                    sqlWhere = New CWhereTupel("aktion_3 NOT LIKE @aktion_3" & i, "aktion_3" & i, value, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                Else
                    sqlWhere = New CWhereTupel("aktion_3 LIKE @aktion_3" & i, "aktion_3" & i, value, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                End If
            Case "marked"
                ' GetValue is called again here and returns the same True or False that v holds.
                sqlWhere = New CWhereTupel("markiert=@markiert" & i, "markiert" & i, GetValue(attribute), DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            Case "lastVisitSince"
                ' Builds a window from a start date back in time up to today. For example, index 5
                ' gives two months before today as the start. An index outside 0 to 9 leaves d at
                ' the default Date, so the window reaches back to the earliest possible date.
                Dim dEnd As Date = Today
                Dim d As Date
                Select Case v
                    Case 0 : d = Date.Today.AddDays(-7)
                    Case 1 : d = Date.Today.AddDays(-14)
                    Case 2 : d = Date.Today.AddDays(-21)
                    Case 3 : d = Date.Today.AddDays(-28)
                    Case 4 : d = Date.Today.AddDays(-42)
                    Case 5 : d = Date.Today.AddMonths(-2)
                    Case 6 : d = Date.Today.AddMonths(-3)
                    Case 7 : d = Date.Today.AddMonths(-4)
                    Case 8 : d = Date.Today.AddMonths(-6)
                    Case 9 : d = Date.Today.AddYears(-1)
                End Select
                ' The parameter names start and end carry no Index suffix.
                sqlWhere = New CWhereTupel("(letzter_besuch>=@start) AND (letzter_besuch<=@end)")
                sqlWhere.AddParam("start", d, DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                sqlWhere.AddParam("end", dEnd, DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            Case "lastVisitLongerThan"
                Dim d As Date
                Select Case v
                    Case 0 : d = Date.Today.AddDays(-7)
                    Case 1 : d = Date.Today.AddDays(-14)
                    Case 2 : d = Date.Today.AddDays(-21)
                    Case 3 : d = Date.Today.AddDays(-28)
                    Case 4 : d = Date.Today.AddDays(-42)
                    Case 5 : d = Date.Today.AddMonths(-2)
                    Case 6 : d = Date.Today.AddMonths(-3)
                    Case 7 : d = Date.Today.AddMonths(-4)
                    Case 8 : d = Date.Today.AddMonths(-6)
                    Case 9 : d = Date.Today.AddYears(-1)
                End Select
                ' Strictly earlier than the cutoff. For example, index 0 keeps customers whose
                ' last visit is more than 7 days ago, and a NULL letzter_besuch does not match.
                sqlWhere = New CWhereTupel("letzter_besuch<@letzter_besuch", "letzter_besuch", d, DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            Case "hasNewAppointment"
                ' True matches customers with a next appointment dated today or later, False those
                ' without one. The branch is reached only when bool returned a value for the field.
                If v = True Then
                    sqlWhere = New CWhereTupel("naechster_termin>=@naechster_termin", "naechster_termin", Today, DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                Else
                    sqlWhere = New CWhereTupel("(naechster_termin<@naechster_termin OR naechster_termin IS NULL)", "naechster_termin", Today, DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                End If
            Case "customerForColoration"
                ' This fragment and the next two use fixed parameter names without the Index
                ' suffix, passing the True or False from bool as a Boolean.
                sqlWhere = New CWhereTupel("colorCustomer=@colorCustomer", "colorCustomer", v, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            Case "customerForWaves"
                sqlWhere = New CWhereTupel("waveCustomer=@waveCustomer", "waveCustomer", v, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            Case "customerForCosmetics"
                sqlWhere = New CWhereTupel("cosmeticCustomer=@cosmeticCustomer", "cosmeticCustomer", v, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            Case "birthdayMonth"
                ' MONTH() extracts the month of the birth date, so the stored value is compared
                ' with 1 to 12.
                sqlWhere = New CWhereTupel("MONTH(geburtstag)=@birthdayMonth" & i, "birthdayMonth" & i, v, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
            Case "age"
                ' Splits the text on the localized "and" word, comparing without regard to case.
                ' Each part converts its age to a birth year and reverses the operator. For
                ' example, ">=30" and "<40" with Index 0, in the current year Y, give
                ' (YEAR(geburtstag)<=@age1) AND (YEAR(geburtstag)>@age2), with age1 = Y-30 and
                ' age2 = Y-40.
                sqlWhere = New CWhereTupel("")
                _id = 1
                value = v
                Dim values As String() = Split(value, _and, -1, CompareMethod.Text)
                Dim op As String = ""
                Dim op_a As String = ""
                Dim intValue As Integer
                For Each x As String In values
                    ' The number Index*10+_id is stored in the string i. With Index 1, the parts
                    ' are numbered 11, 12 and so on, which keeps them apart from Index 0's 1, 2,
                    ' and so on.
                    i = Index * 10 + _id
                    op = GetOperator(x)
                    op_a = GetOperatorForAge(x)
                    ' IndexOf is zero-based and Mid is one-based, so the +1 makes Mid start just
                    ' after the operator. For example, "> 25" gives " 25", which CInt reads as 25.
                    ' The age is subtracted from the cached year only, so the day of birth within
                    ' the year is not considered.
                    intValue = GlobalCache.Today().Year - CInt(Mid(x, x.IndexOf(op) + op.Length + 1))
                    ' Every part except the last is followed by " AND ", so the pieces form a
                    ' single conjunction.
                    If _id < values.Length Then
                        sqlWhere.where = sqlWhere.where & "(YEAR(geburtstag)" & op_a & "@" & attribute & i & ") AND "
                    Else
                        sqlWhere.where = sqlWhere.where & "(YEAR(geburtstag)" & op_a & "@" & attribute & i & ")"
                    End If
                    sqlWhere.AddParam(attribute & i, intValue, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                    _id = _id + 1
                Next
            ' Uses the same splitting and numbering as age, but the operator is kept as written
            ' and the number is compared directly with anzahl_besuche.
            Case "amountVisits"
                sqlWhere = New CWhereTupel("")
                value = v
                Dim values As String() = Split(value, _and, -1, CompareMethod.Text)
                Dim op As String = ""
                _id = 1
                Dim intValue As Integer
                For Each x As String In values
                    i = Index * 10 + _id
                    op = GetOperator(x)
                    ' The text after the operator is converted implicitly to Integer. A
                    ' non-numeric remainder throws, and GetWhere has no handler, so the exception
                    ' reaches its caller.
                    intValue = Mid(x, x.IndexOf(op) + op.Length + 1)
                    If _id < values.Length Then
                        sqlWhere.where = sqlWhere.where & "(anzahl_besuche" & op & "@" & attribute & i & ") AND "
                    Else
                        sqlWhere.where = sqlWhere.where & "(anzahl_besuche" & op & "@" & attribute & i & ")"
                    End If
                    sqlWhere.AddParam(attribute & i, intValue, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                    _id = _id + 1
                Next
            ' This case, like state, builds nothing, so GetWhere returns Nothing for it.
            Case "averageTurnover"

        End Select

        Return (sqlWhere)
    End Function


    ''' <summary>
    ''' Finds the comparison operator in a criterion. The two-character operators are tested first
    ''' so that "&gt;=" is not read as "&gt;" and "&lt;&gt;" is not read as "&lt;". It returns ""
    ''' when the text has no operator.
    ''' </summary>
    Private Function GetOperator(ByVal s As String) As String
        Dim op As String = ""
        If s.Contains(">=") Then
            op = ">="
        ElseIf s.Contains("<=") Then
            op = "<="
        ElseIf s.Contains("<>") Then
            op = "<>"
        ElseIf s.Contains(">") Then
            op = ">"
        ElseIf s.Contains("<") Then
            op = "<"
        ElseIf s.Contains("=") Then
            op = "="
        End If
        Return (op)
    End Function

    ''' <summary>
    ''' Gives the operator for the birth-year comparison, which is the mirror of the age operator:
    ''' an age of at least N means a birth year of at most the current year minus N. "&lt;&gt;" and
    ''' "=" stay unchanged.
    ''' </summary>
    Private Function GetOperatorForAge(ByVal s As String) As String
        Dim op As String = ""
        If s.Contains(">=") Then
            op = "<="
        ElseIf s.Contains("<=") Then
            op = ">="
        ElseIf s.Contains("<>") Then
            op = "<>"
        ElseIf s.Contains(">") Then
            op = "<"
        ElseIf s.Contains("<") Then
            op = ">"
        ElseIf s.Contains("=") Then
            op = "="
        End If
        Return (op)
    End Function

End Class
