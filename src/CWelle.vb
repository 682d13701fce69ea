' Loads and saves two kinds of record through the calrodex.CDbSession layer: wave treatment
' recipes in rezeptur_welle, and a curler lookup list in welle_wickler_lu. Each class keeps its
' own shared default session, and ConnectToSession can swap in an outside session that every later
' call in that class uses. Every database call runs the same cycle: PrepareSelect, then AddParam,
' then ExecuteSelect, Read and readData, then FinishSelect. On any exception it calls AbortSelect
' instead and sets the error flags. Instance methods report errors through hasError and
' errMessage, while shared methods use the shared _hasError and _errMessage.
Imports System.Data.OleDb

''' <summary>
''' One object holds one treatment row. The key comes from the inherited id, and the other columns
''' are held in the public fields below.
''' </summary>
Public Class CWaveData
    Inherits calrodex.CDbSessionObject

#Region "Properties"
    ''' <summary>
    ''' The German column names map onto these fields in readData, insert and update, for example
    ''' kunden_id to customerID, ewz to time and waerme to heat.
    ''' </summary>
    Public customerID As Integer
    Public employeeID As Integer
    Public treatmentDate As Date
    Public typ As Integer
    Public technique As String
    Public pretreatment As String
    Public intertreatment As String
    Public aftertreatment As String
    Public time As Integer
    Public heat As Boolean
    Public remark As String
    Public product As String
    Public fixation As String
    Public price As Decimal
    Public upperhead As String
    Public backhead As String
    Public sidehead As String
    Public cowlicks As String
#End Region

#Region "Members"
    ''' <summary>
    ''' An outside session set through ConnectToSession. While it is not Nothing, it replaces
    ''' __session for every CWaveData call, including calls on instances that already exist.
    ''' </summary>
    Friend Shared _connectedSession As CDbSession = Nothing
    Protected Shared _tablename As String = "rezeptur_welle"
    ''' <summary>
    ''' The fallback session, created once and shared by all CWaveData objects.
    ''' </summary>
    Protected Shared __session As New CDbSession("kunde")

#End Region

#Region "Methods"
    ''' <summary>
    ''' The session is stored by reference. Callers that share it see the same open statement, so
    ''' their calls must not overlap with calls made here.
    ''' </summary>
    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub
    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub

    Friend Shared ReadOnly Property _session As calrodex.CDbSession
        Get
            ' The connected session takes priority; otherwise the class default is used.
            Return If(_connectedSession IsNot Nothing, _connectedSession, __session)
        End Get
    End Property

    ''' <summary>
    ''' Instance methods reach the database only through this property, so they follow the same
    ''' connected-or-default choice as the shared methods.
    ''' </summary>
    Protected ReadOnly Overrides Property session As calrodex.CDbSession
        Get
            Return _session
        End Get
    End Property

    Protected Overrides ReadOnly Property tablename As String
        Get
            Return _tablename
        End Get
    End Property

    Public Sub New()
        clear()
    End Sub
    ''' <summary>
    ''' Sets the key before calling the inherited retrieve, which loads the row for that id.
    ''' </summary>
    Public Sub New(ByVal _id As Integer)
        clear()
        id = _id
        retrieve()
    End Sub

    ''' <summary>
    ''' Loads the recipe that matches both the customer and the date. If none matches, the fields
    ''' stay at their cleared defaults.
    ''' </summary>
    Public Sub New(ByVal _custID As Integer, ByVal _date As Date)
        clear()
        retrieveByCustDate(_custID, _date)
    End Sub

    ''' <summary>
    ''' Resets every column field but leaves id alone. Setting treatmentDate to Nothing gives Date's
    ''' default value, not a null.
    ''' </summary>
    Public Overrides Sub clear()
        customerID = 0
        employeeID = 0
        treatmentDate = Nothing
        typ = 0
        technique = ""
        pretreatment = ""
        intertreatment = ""
        aftertreatment = ""
        time = 0
        heat = False
        remark = ""
        product = ""
        fixation = ""
        price = 0
        upperhead = ""
        backhead = ""
        sidehead = ""
        cowlicks = ""
    End Sub

    ''' <summary>
    ''' Copies the row the session is positioned on into the fields, so the caller must already have
    ''' called Read and got True. The session is not advanced here.
    ''' </summary>
    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            id = .Value("id", DbType.Int32)
            customerID = .Value("kunden_id", DbType.Int32)
            employeeID = .Value("mitarbeiter_id", DbType.Int32)
            typ = .Value("typ", DbType.Int32)
            treatmentDate = .Value("datum", DbType.Date)
            pretreatment = .Value("vorbehandlung", DbType.AnsiString)
            intertreatment = .Value("zwischenbehandlung", DbType.AnsiString)
            aftertreatment = .Value("nachbehandlung", DbType.AnsiString)
            product = .Value("produkt", DbType.AnsiString)
            technique = .Value("technik", DbType.AnsiString)
            upperhead = .Value("oberkopf", DbType.AnsiString)
            backhead = .Value("hinterkopf", DbType.AnsiString)
            sidehead = .Value("seiten", DbType.AnsiString)
            cowlicks = .Value("wirbel", DbType.AnsiString)
            fixation = .Value("fixierung", DbType.AnsiString)
            time = .Value("ewz", DbType.Int32)
            heat = .Value("waerme", DbType.Boolean)
            remark = .Value("bemerkung", DbType.AnsiString)
            ' The Currency column is read into the Decimal price field.
            price = .Value("preis", DbType.Currency)
        End With
    End Sub

    ''' <summary>
    ''' Writes the current field values as a new row. The id set beforehand is ignored, and the id
    ''' the database assigns is stored afterwards.
    ''' </summary>
    Public Sub insert()
        hasError = False

        With session
            Try
                ' The AddParam calls follow the @p1 to @p18 order of the placeholders. A new
                ' column needs its placeholder and its AddParam added at the same position.
                .PrepareSelect("INSERT INTO " & _tablename & " (kunden_id, mitarbeiter_id, typ, datum, vorbehandlung, zwischenbehandlung, nachbehandlung, produkt, technik, oberkopf, hinterkopf, seiten, wirbel, fixierung, ewz, waerme, bemerkung, preis) VALUES (@p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13, @p14, @p15, @p16, @p17, @p18)")
                .AddParam("kunden_id", customerID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("mitarbeiter_id", employeeID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("typ", typ, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("datum", treatmentDate, DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("vorbehandlung", pretreatment, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("zwischenbehandlung", intertreatment, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("nachbehandlung", aftertreatment, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("produkt", product, DbType.String, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("technik", technique, DbType.String, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("oberkopf", upperhead, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("hinterkopf", backhead, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("seiten", sidehead, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("wirbel", cowlicks, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("fixierung", fixation, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("ewz", time, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("waerme", heat, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bemerkung", remark, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("preis", price, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)

                ' GetId is read on the same session before FinishSelect, while the insert
                ' statement is still the current one.
                .ExecuteSelect()
                ' retrieve inserted id
                id = .GetId()
                .FinishSelect()

            Catch ex As Exception
                ' On failure the statement is aborted and the message is kept. The id stays at its
                ' previous value.
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Overwrites all columns of the row whose key equals id. id must already come from a retrieve
    ''' or an insert.
    ''' </summary>
    Public Sub update()
        hasError = False

        With session
            Try

                .PrepareSelect("UPDATE " & tablename & " SET kunden_id=@p1, mitarbeiter_id=@p2, typ=@p3, datum=@p4, " & _
                               "vorbehandlung=@p5, zwischenbehandlung=@p6, nachbehandlung=@p7, produkt=@p8, technik=@p9, oberkopf=@p10, hinterkopf=@p11, seiten=@p12, wirbel=@p13, fixierung=@p14, " & _
                               "ewz=@p15, waerme=@p16, bemerkung=@p17, preis=@p18 WHERE id=@p19")
                .AddParam("kunden_id", customerID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("mitarbeiter_id", employeeID, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("typ", typ, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("datum", treatmentDate, DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("vorbehandlung", pretreatment, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("zwischenbehandlung", intertreatment, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("nachbehandlung", aftertreatment, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("produkt", product, DbType.String, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("technik", technique, DbType.String, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("oberkopf", upperhead, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("hinterkopf", backhead, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("seiten", sidehead, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("wirbel", cowlicks, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("fixierung", fixation, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("ewz", time, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("waerme", heat, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("bemerkung", remark, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("preis", price, DbType.Currency, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)

                ' The key is added last because it fills @p19 in the WHERE clause, after the 18
                ' SET values.
                .AddParam("id", id, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)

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
    ''' Returns one CWaveData for each row of the table, typed as the base class so callers must
    ''' cast. The result is Nothing if ExecuteSelect returns False or an exception occurs before the
    ''' list exists. After a mid-read failure it is an empty list with _hasError set.
    ''' </summary>
    Public Shared Function retrieveList(Optional ByVal orderByField As String = "") As List(Of CDbSessionObject)
        Dim m_list As List(Of CDbSessionObject) = Nothing
        CDbSessionObject._hasError = False

        With _session
            Dim sm As CWaveData = Nothing

            Try
                ' orderByField is appended as raw SQL text. For example, "datum" gives "SELECT *
                ' FROM rezeptur_welle ORDER BY datum", and "" leaves the order to the database.
                .PrepareSelect("SELECT * FROM " + _tablename + IIf(orderByField <> "", " ORDER BY " & orderByField, ""))
                If .ExecuteSelect = True Then
                    m_list = New List(Of CDbSessionObject)
                    While .Read = True
                        sm = New CWaveData
                        ' Each new object reads from the shared session while it is positioned on
                        ' the current row.
                        sm.readData(_session)
                        m_list.Add(sm)
                    End While
                End If
                .FinishSelect()

            Catch ex As Exception
                .AbortSelect()
                CDbSessionObject._hasError = True
                CDbSessionObject._errMessage = ex.Message
                ' Rows read before the failure are dropped, so a partial list is never returned.
                If m_list IsNot Nothing Then
                    m_list.Clear()
                End If
            End Try
        End With

        Return m_list
    End Function

    ''' <summary>
    ''' Deletes the row with the given key. True only means the statement ran without an exception;
    ''' whether a matching row existed is not checked.
    ''' </summary>
    Friend Shared Function remove(ByVal id As Integer) As Boolean
        Dim ret As Boolean = False

        CDbSessionObject._hasError = False

        With _session
            Try

                .PrepareSelect("DELETE FROM " & _tablename & " WHERE id=@p1")
                .AddParam("id", id, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()

                .FinishSelect()
                ret = True
            Catch ex As Exception
                .AbortSelect()
                CDbSessionObject._hasError = True
                CDbSessionObject._errMessage = ex.Message
            End Try
        End With
        Return ret
    End Function

    ''' <summary>
    ''' Uses no state of this recipe and returns every curler row, unordered, through CCurler's own
    ''' session.
    ''' </summary>
    Friend Function GetCurlerList() As List(Of CCurler)
        Return CCurler.retrieveList("")
    End Function

    ''' <summary>
    ''' Duplicates the customer's most recent recipe under a new date. It returns True also when the
    ''' customer has no earlier recipe, in which case nothing is inserted. A failure inside insert
    ''' is recorded on the copied object's hasError, not in the return value.
    ''' </summary>
    Public Shared Function CopyLastWaveTreatment(ByVal customerId As Integer, ByVal treatmentDate As Date) As Boolean
        Dim ret As Boolean = False

        Dim wave As CWaveData = Nothing

        With _session
            Try
                ' Sorting by datum DESC puts the newest recipe first.
                .PrepareSelect("SELECT * FROM rezeptur_welle WHERE kunden_id=@p1 ORDER BY datum DESC")
                .AddParam("kunden_id", customerId, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                If .ExecuteSelect Then
                    ' Only the first row is read, so ties on the same date resolve to whichever
                    ' row the database returns first.
                    If .Read Then
                        wave = New CWaveData
                        wave.readData(_session)
                    End If
                End If
                ' The select is finished before insert, because insert prepares its own statement
                ' on the same shared session.
                .FinishSelect()

                If wave IsNot Nothing Then
                    ' With id at 0 and the new date set, insert stores a fresh row and then
                    ' overwrites id with the new key.
                    wave.id = 0
                    wave.treatmentDate = treatmentDate
                    wave.insert()
                End If

                ret = True
            Catch ex As Exception
                .AbortSelect()
                CDbSessionObject._hasError = True
                CDbSessionObject._errMessage = ex.Message
            End Try
        End With
        Return ret

    End Function

    ''' <summary>
    ''' Fills this object from the first row matching the customer and the exact date. Further
    ''' matches are ignored.
    ''' </summary>
    Private Sub retrieveByCustDate(ByVal customer_id As Integer, ByVal treatmentDate As Date)
        hasError = False

        With session
            Try
                .PrepareSelect("SELECT * FROM rezeptur_welle WHERE kunden_id=@p1 and datum=@p2")
                .AddParam("kunden_id", customer_id, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("datum", treatmentDate, DbType.Date, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                ' If nothing matches, readData is not called, so the fields keep what clear set
                ' and id is untouched.
                If .ExecuteSelect = True Then
                    If .Read = True Then
                        readData(session)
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

#End Region

End Class

''' <summary>
''' A lookup entry with a description and a packed colour. It follows the same session pattern as
''' CWaveData.
''' </summary>
Public Class CCurler
    Inherits calrodex.CDbSessionObject

#Region "Properties"

    Public description As String
    Public aColor As Integer

#End Region

#Region "Members"

    ''' <summary>
    ''' Separate from CWaveData's fields: connecting a session to one class does not affect the
    ''' other.
    ''' </summary>
    Friend Shared _connectedSession As CDbSession = Nothing
    Protected Shared _tablename As String = "welle_wickler_lu"
    Protected Shared __session As New CDbSession("kunde")

#End Region

#Region "Methods"


    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub
    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub

    Friend Shared ReadOnly Property _session As calrodex.CDbSession
        Get
            Return If(_connectedSession IsNot Nothing, _connectedSession, __session)
        End Get
    End Property

    Protected ReadOnly Overrides Property session As calrodex.CDbSession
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
    ''' clear is not called here, so description stays Nothing until clear or readData sets it.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' aColor is read as a 32-bit ARGB value. For example, &amp;HFFFF0000 gives opaque red, and 0
    ''' gives fully transparent black.
    ''' </summary>
    Public ReadOnly Property colorData As Color
        Get
            Return Color.FromArgb(aColor)
        End Get
    End Property

    Public Overrides Sub clear()
        description = ""
        aColor = 0
    End Sub

    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess

            Id = .Value("id", "Int32")
            description = .Value("bezeichnung", DbType.AnsiString)
            aColor = .Value("color", DbType.Int32)

        End With
    End Sub

    ''' <summary>
    ''' Works like CWaveData.retrieveList but returns the concrete CCurler type. It gives Nothing on
    ''' a failed execute and an emptied list after a mid-read exception.
    ''' </summary>
    Public Shared Function retrieveList(Optional ByVal orderByField As String = "") As List(Of CCurler)
        Dim m_list As List(Of CCurler) = Nothing
        CDbSessionObject._hasError = False

        With _session
            Dim sm As CCurler = Nothing

            Try
                .PrepareSelect("SELECT * FROM " + _tablename + IIf(orderByField <> "", " ORDER BY " & orderByField, ""))
                If .ExecuteSelect = True Then
                    m_list = New List(Of CCurler)
                    While .Read = True
                        sm = New CCurler
                        sm.readData(_session)
                        m_list.Add(sm)
                    End While
                End If
                .FinishSelect()

            Catch ex As Exception
                .AbortSelect()
                CDbSessionObject._hasError = True
                CDbSessionObject._errMessage = ex.Message
                If m_list IsNot Nothing Then
                    m_list.Clear()
                End If
            End Try
        End With

        Return m_list
    End Function

#End Region

End Class
