' Records stock movements of articles in the articleTransfer table: the old quantity, the change,
' the new quantity, the date, the employee, an action code and a remark. The class can also read
' these rows back, delete them by date and export them as text. All shared methods work through
' _session, which is a session connected from outside if there is one, or otherwise the class's
' own "protocol" session. Database errors are caught and stored in hasError/errMessage or their
' shared counterparts instead of being thrown. For export, initexport must run first, because it
' fills the column-name list that the parameterless exportHeader and exportLine overloads use.
Imports System.Data.OleDb

Public Class CStockArticleProtocol
    Inherits CDbSessionObject
    ''' <summary>
    ''' The action is stored as its integer value in the actionID column.
    ''' </summary>
    Enum ACTIONS
        adHocTransfer = 1
        inventure = 2
        selling = 3
        delivery = 4
        cabinetBooking = 5
        other = 99
    End Enum

#Region "Speicher von Db Session"
    ''' <summary>
    ''' Set by ConnectToSession. It takes precedence over __session until DisconnectFromSession sets
    ''' it back to Nothing.
    ''' </summary>
    Friend Shared _connectedSession As CDbSession = Nothing
    Protected Shared _tablename As String = "articleTransfer"
    Protected Shared __session As New CDbSession("protocol")
    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub
    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub
    Friend Shared ReadOnly Property _session As CDbSession
        Get
            If Not (_connectedSession Is Nothing) Then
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

    ''' <summary>
    ''' Fields are reset before the id is assigned and the row is loaded through the inherited
    ''' retrieve.
    ''' </summary>
    Sub New(_id As Integer)
        clear()
        id = _id
        retrieve()
    End Sub
    Sub New()
        clear()
    End Sub

#End Region


    'Felder/Spaltennamen
    Public Overrides Sub clear()
        EAN = ""
        Movement = 0
        NewAmount = 0
        OldAmount = 0
        [Date] = Date.MinValue
        EmployeeId = 0
        Remark = ""
        ActionId = 0
    End Sub

    ''' <summary>
    ''' Reads the reader's current row. The id column is not read here, so objects filled this way
    ''' keep the id they already had.
    ''' </summary>
    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            EAN = .Value("artikelnummer", DbType.AnsiString)
            Movement = .Value("artikelbewegung", DbType.Int32)
            NewAmount = .Value("neuer_bestand", DbType.Int32)
            OldAmount = .Value("alter_bestand", DbType.Int32)
            [Date] = .Value("datum", DbType.DateTime)
            EmployeeId = .Value("mitarbeiter", DbType.Int32)
            Remark = .Value("bemerkung", DbType.AnsiString)
            ActionId = .Value("actionID", DbType.Int32)
        End With
    End Sub

    ''' <summary>
    ''' Maps column names to property values. exportLine and exportAll use it to turn each column of
    ''' colnames into text. Names not listed here are passed on to the base class.
    ''' </summary>
    Public Overrides Function GetValue(fieldName As String) As Object
        Select Case fieldName
            Case "id" : Return id
            Case "artikelnummer" : Return EAN
            Case "artikelbewegung" : Return Movement
            Case "neuer_bestand" : Return NewAmount
            Case "alter_bestand" : Return OldAmount
            Case "datum" : Return [Date]
            Case "mitarbeiter" : Return EmployeeId
            Case "bemerkung" : Return Remark
            Case "actionID" : Return ActionId
            Case Else
                Return MyBase.GetValue(fieldName)
        End Select
    End Function

#Region "Members"

    Public Property EAN As String
    Public Property Movement As Int32
    Public Property OldAmount As Int32
    Public Property NewAmount As Int32
    Public Property [Date] As DateTime
    Public Property EmployeeId As Int32
    Public Property Remark As String
    Public Property ActionId As ACTIONS


#End Region


#Region "Data access"
    ''' <summary>
    ''' The placeholder names do not match the names given to AddParam, so each value is bound by
    ''' its position. The AddParam calls must stay in the same order as the column list.
    ''' </summary>
    Sub insert()
        hasError = False
        errMessage = ""
        With session
            Try
                .PrepareSelect("INSERT INTO " & _tablename & " (artikelnummer, artikelbewegung, neuer_bestand, alter_bestand, " &
                               "datum, mitarbeiter, bemerkung, actionID" &
                                        ") " &
                               "VALUES (@param1, @param2, @param3, @param4, @param5, @param6, @p7,@p8)")
                .AddParam("artikelnummer", EAN, DbType.AnsiString)
                .AddParam("artikelbewegung", Movement, DbType.Int32)
                .AddParam("neuer_bestand", NewAmount, DbType.Int32)
                .AddParam("alter_bestand", OldAmount, DbType.Int32)
                .AddParam("datum", [Date], DbType.DateTime)
                .AddParam("mitarbeiter", EmployeeId, DbType.Int32)
                .AddParam("bemerkung", Remark, DbType.AnsiString)
                .AddParam("actionID", ActionId, DbType.Int32)
                .ExecuteSelect()
                .FinishSelect()
            Catch err As Exception
                ' On any failure the pending command is aborted, and the message is kept on this
                ' instance rather than thrown.
                .AbortSelect()
                hasError = True
                errMessage = err.Message
            End Try
        End With

    End Sub

    ''' <summary>
    ''' Builds a movement entry and inserts it at once. The new amount is the old amount plus the
    ''' movement: a stock of 10 with a movement of -3 is stored as 7. The shared error flags are
    ''' cleared first and, after the insert, set to the instance's result, so callers check
    ''' CDbSessionObject._hasError.
    ''' </summary>
    Public Shared Sub TransferFromToStockLog(_ean As String, _artAmount As Integer, _moveAmount As Integer,
                                             _date As Date, _employeeID As Integer, _actionID As Integer,
                                             Optional _remark As String = "Thekenverkauf")
        Dim obj As New calrodex.CStockArticleProtocol()
        With obj
            CDbSessionObject._errMessage = ""
            CDbSessionObject._hasError = False
            .EAN = _ean
            .OldAmount = _artAmount
            .Movement = _moveAmount
            .NewAmount = .OldAmount + .Movement
            .Date = _date
            .EmployeeId = _employeeID
            .Remark = _remark
            .ActionId = _actionID
            .insert()
            CDbSessionObject._errMessage = .errMessage
            CDbSessionObject._hasError = .hasError

        End With
    End Sub

    Public Shared Sub Remove(dateFrom As Date, dateUntil As Date)
        _hasError = False
        _errMessage = ""

        With _session
            Try
                .PrepareSelect("DELETE FROM " & _tablename & " WHERE (datum>=@p1) AND (datum<=@p2)")
                .AddParam("datum", dateFrom, DbType.Date)
                .AddParam("datum", dateUntil, DbType.Date)
                .ExecuteSelect()
                .FinishSelect()
            Catch err As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = err.Message
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Deletes every row dated up to and including dateUntil.
    ''' </summary>
    Public Shared Sub Remove(dateUntil As Date)
        _hasError = False
        _errMessage = ""

        With _session
            Try
                .PrepareSelect("DELETE FROM " & _tablename & " WHERE (datum<=@p2)")
                .AddParam("datum", dateUntil, DbType.Date)
                .ExecuteSelect()
                .FinishSelect()
            Catch err As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = err.Message
            End Try
        End With
    End Sub

    ''' <summary>
    ''' Returns all rows. The list is created before the query, so the caller gets an empty list,
    ''' never Nothing, when there are no rows or an error occurs.
    ''' </summary>
    Public Shared Function retrieveList() As List(Of CDbSessionObject)
        _hasError = False
        _errMessage = ""
        Dim obj As CStockArticleProtocol = Nothing
        Dim l As New List(Of CDbSessionObject)

        With _session
            Try
                .PrepareSelect("SELECT * FROM " & _tablename)
                If .ExecuteSelect() Then
                    While .Read()
                        obj = New CStockArticleProtocol()
                        obj.readData(CType(_session, CDbSession))
                        l.Add(obj)
                    End While
                End If
                .FinishSelect()
            Catch err As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = err.Message
            End Try
        End With

        Return l
    End Function

    ''' <summary>
    ''' Unlike the parameterless overload, this one returns Nothing when ExecuteSelect reports
    ''' failure or an exception occurs before the list is created. Callers such as exportAll must
    ''' handle that case.
    ''' </summary>
    Public Shared Function retrieveList(dateFrom As Date, dateUntil As Date) As List(Of CDbSessionObject)
        _hasError = False
        _errMessage = ""
        Dim obj As CStockArticleProtocol = Nothing
        Dim l As List(Of CDbSessionObject) = Nothing
        ' The range is widened to whole days. For example, a dateFrom at 14:30 becomes 00:00:00 on
        ' the same day, and dateUntil becomes 23:59:59 on its day.
        Dim fromDate As Object = New Date(dateFrom.Date.Year, dateFrom.Date.Month, dateFrom.Date.Day)
        Dim untilDate As Object = New Date(dateUntil.Date.Year, dateUntil.Date.Month, dateUntil.Date.Day, 23, 59, 59)
        With _session
            Try
                .PrepareSelect("SELECT * FROM " & _tablename & " WHERE (datum>=@p1) AND (datum<=@p2) ")
                .AddParam("datum", fromDate, DbType.Date)
                .AddParam("datum", untilDate, DbType.DateTime)
                If .ExecuteSelect() Then
                    l = New List(Of CDbSessionObject)
                    While .Read()
                        obj = New CStockArticleProtocol()
                        obj.readData(CType(_session, CDbSession))
                        l.Add(obj)
                    End While
                End If
                .FinishSelect()
            Catch err As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = err.Message
            End Try
        End With

        Return l
    End Function
#End Region

    ''' <summary>
    ''' Takes the article's current stockAmount as the old amount, so it must be called before the
    ''' article's stock is changed.
    ''' </summary>
    Public Shared Sub TransferFromToStockLog(ByRef _article As CArticleData, _moveAmount As Integer, _date As Date,
                                             _employeeID As Integer, _actionID As Integer,
                                             Optional _remark As String = "Thekenverkauf")
        TransferFromToStockLog(_article.ean, _article.stockAmount, _moveAmount, _date, _employeeID, _actionID, _remark)
    End Sub

#Region "Export"
    ''' <summary>
    ''' Filled once from the table's columns by initexport and then reused for every later export.
    ''' </summary>
    Private Shared colnames As List(Of String)

    Public Shared Sub initexport()
        If colnames Is Nothing Then
            colnames = _session.GetTableCols(_tablename)
        End If
    End Sub

    ''' <summary>
    ''' Joins the names with semicolons, so ["a","b","c"] becomes the line "a;b;c".
    ''' </summary>
    Public Shared Sub exportHeader(ByRef wr As IO.StreamWriter, _colnames As List(Of String))
        Dim line = ""
        Dim first = True

        For Each col In _colnames
            If first Then
                line = col
                first = False
            Else
                line &= ";" & col
            End If
        Next
        wr.WriteLine(line)
    End Sub
    ''' <summary>
    ''' colnames is Nothing until initexport has run, so the loop over it would fail before that.
    ''' </summary>
    Public Shared Sub exportHeader(ByRef wr As IO.StreamWriter)
        exportHeader(wr, colnames)
    End Sub

    ''' <summary>
    ''' Nothing values are written as empty text. When GetValue throws, only a separator is added,
    ''' so the following values stay in their columns.
    ''' </summary>
    Public Sub exportLine(ByRef wr As IO.StreamWriter, _colnames As List(Of String))
        Dim line = ""
        Dim first = True

        Dim strVal As Object

        For Each col In _colnames
            Try
                strVal = GetValue(col)
                If strVal Is Nothing Then
                    strVal = ""
                End If
                If first Then
                    line = strVal.ToString()
                    first = False
                Else
                    line &= ";" & strVal.ToString()
                End If

            Catch ex As Exception
                line += IIf(first, "", ";")
            End Try
        Next
        wr.WriteLine(line)
        line = ""
    End Sub
    Public Sub exportLine(ByRef wr As IO.StreamWriter)
        exportLine(wr, colnames)
    End Sub

    ''' <summary>
    ''' Writes the rows from the given date range to a file as semicolon-separated text. The file is
    ''' overwritten and encoded as UTF-16.
    ''' </summary>
    Public Shared Sub exportAll(filename As String, dateFrom As DateTime, dateUntil As DateTime)
        Dim line = ""
        Dim first = True

        Dim strVal As Object

        Dim wr = New IO.StreamWriter(filename, False, System.Text.Encoding.Unicode)
        Try
        Dim ses = _session
        Dim l = retrieveList(dateFrom, dateUntil)
        ' An empty list replaces Nothing, so a failed query still produces a file with the header
        ' line.
        If l Is Nothing Then l = New List(Of CDbSessionObject)

        Call initexport()

        ' The progress bar counts one step per row and is hidden after the last row.
        CGlobalProgressBar.Init(l.Count, "")

        'Header
        For Each col In colnames
            If first Then
                line = col
                first = False
            Else
                line &= ";" & col
            End If
        Next
        wr.WriteLine(line)
        line = ""

        'Body
        For Each dbS As CStockArticleProtocol In l
            CGlobalProgressBar.IncreaseProgress()
            first = True
            For Each col In colnames
                Try
                    strVal = dbS.GetValue(col)
                    If strVal Is Nothing Then
                        strVal = ""
                    End If
                    If first Then
                        line = strVal.ToString()
                        first = False
                    Else
                        line &= ";" & strVal.ToString()
                    End If
                Catch ex As Exception
                    Continue For
                End Try
            Next
            wr.WriteLine(line)
            line = ""
        Next

        CGlobalProgressBar.HideProgress()
        ses = Nothing
        Finally
        ' Runs even when the export fails, so the file handle is released.
        wr.Close()
        End Try
    End Sub
#End Region

End Class
