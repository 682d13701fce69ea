' Represents one appointment label row with name, menu text, colour, shortcut, position and
' deletable flag, and reads and writes it through a shared database session. Every instance and
' the shared methods use the connected session if one is set, otherwise the default session. The
' table defaults to "labels" unless changetemp has set another name. insert and update bind
' parameters and run the command between PrepareSelect and FinishSelect, calling AbortSelect on an
' exception. Failures do not throw; they set hasError and errMessage. RenumberPositions loads all
' labels with retrieveList sorted by position and rewrites each position.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Public Class CAppointmentLabel
    Inherits CDbSessionObject

    Public name As String
    Public menuCaption As String
    Public color As Long
    Public shortcut As String
    Public position As Integer
    Public deletable As Integer
    Public oldid As Integer

    ''' <summary>
    ''' When non-empty, this replaces "labels" as the table name for every instance and for
    ''' retrieveList; only changetemp sets it.
    ''' </summary>
    Private Shared tname As String

    ''' <summary>
    ''' Takes precedence over __session while set; ConnectToSession sets it and
    ''' DisconnectFromSession clears it.
    ''' </summary>
    Friend Shared _connectedSession As CDbSession = Nothing
    Friend Shared __session As New CDbSession("termin")

    ''' <summary>
    ''' Only the reference is stored, so all later label operations run on the caller's session
    ''' until DisconnectFromSession is called.
    ''' </summary>
    Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess

    End Sub
    Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub

    Friend Shared ReadOnly Property _session As CDbSession
        Get
            If _connectedSession IsNot Nothing Then Return _connectedSession Else Return __session
        End Get
    End Property
    Protected Overrides ReadOnly Property tablename() As String
        Get
            If tname <> "" Then Return tname Else Return "labels"
        End Get
    End Property
    Protected Overrides ReadOnly Property session As CDbSession
        Get
            Return _session
        End Get
    End Property
    Friend Shared Sub changetemp(ByVal n As String)
        tname = n
    End Sub

    Public Sub New()
        MyBase.New
        clear
    End Sub
    ''' <summary>
    ''' The id is assigned after clear and before retrieve, so the load uses the requested key
    ''' rather than the 0 that clear sets.
    ''' </summary>
    Public Sub New(_id As Integer)

        MyBase.New
        clear
        id = _id
        retrieve
    End Sub
    Public Overrides Sub clear()
        id = 0
        name = ""
        menuCaption = ""
        color = 0
        shortcut = ""
        position = 0
        deletable = 0
    End Sub
    ''' <summary>
    ''' The copy gets id 0, so it is not tied to the source row, and calling insert on it adds a
    ''' separate row.
    ''' </summary>
    Public Overrides Function clone() As CDbSessionObject
        Dim al As New CAppointmentLabel
        With al
            .id = 0
            .name = name
            .menuCaption = menuCaption
            .color = color
            .shortcut = shortcut
            .position = position
            .deletable = deletable
        End With
        Return al
    End Function
    Sub insert()
        hasError = False
        With session
            Try
                .PrepareSelect("INSERT INTO " & tablename & " " _
                     & "(anzeigename,menuetext,farbe,kurz,[position],deletable)" _
                     & " VALUES " _
                     & "(@p1,@p2,@p3,@p4,@p5,@p6)")

                .AddParam("anzeigename", name, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("menuetext", menuCaption, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("farbe", color, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("kurz", shortcut, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("position", position, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                ' The Integer field is bound as DbType.Boolean here and in update.
                .AddParam("deletable", deletable, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()
                id = .GetId
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try

        End With

    End Sub
    ''' <summary>
    ''' Fills the fields from the row that sess is currently positioned on.
    ''' </summary>
    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            id = .Value("id", DbType.Int32)
            name = .Value("anzeigename", DbType.AnsiString)
            menuCaption = .Value("menuetext", DbType.AnsiString)
            color = .Value("farbe", DbType.Int32)
            shortcut = .Value("kurz", DbType.AnsiString)
            position = .Value("position", DbType.Int32)
            deletable = .Value("deletable", DbType.Boolean)
        End With
    End Sub

    ''' <summary>
    ''' Returns Nothing when ExecuteSelect returns False. On an exception it returns Nothing if no
    ''' rows had been read yet, otherwise an emptied list. Errors go to the shared _hasError and
    ''' _errMessage. orderByField is appended verbatim, so "[position]" yields "SELECT * FROM labels
    ''' ORDER BY [position]".
    ''' </summary>
    Public Shared Function retrieveList(Optional ByVal orderByField As String = "") As List(Of CAppointmentLabel)

        Dim lalist As List(Of CAppointmentLabel) = Nothing

        Dim tn As String = IIf(tname <> "", tname, "labels")
        _hasError = False
        With _session
            Dim al As CAppointmentLabel = Nothing
            Try
                .PrepareSelect("SELECT * FROM " + tn + IIf(orderByField <> "", " ORDER BY " & orderByField, ""))
                If .ExecuteSelect Then
                    lalist = New List(Of CAppointmentLabel)
                    While .Read
                        al = New CAppointmentLabel
                        al.id = .Value("id", DbType.Int32)
                        al.name = .Value("anzeigename", DbType.AnsiString)
                        al.menuCaption = .Value("menuetext", DbType.AnsiString)
                        al.color = .Value("farbe", DbType.Int32)
                        al.shortcut = .Value("kurz", DbType.AnsiString)
                        al.position = .Value("position", DbType.Int32)
                        ' When an alternate table is set, the deletable column is not read and the
                        ' flag is forced to 0.
                        If tname = "" Then al.deletable = .Value("deletable", DbType.Boolean) Else al.deletable = 0
                        lalist.Add(al)
                    End While
                End If
                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                If lalist IsNot Nothing Then lalist.Clear()

            End Try
        End With
        Return lalist
    End Function
    ''' <summary>
    ''' Example: labels at positions 5, 9 and 12 become 1, 2 and 3. Each update runs between Begin
    ''' and Finish, and its failure is recorded only on that label's hasError. A Nothing result from
    ''' retrieveList gives an empty loop.
    ''' </summary>
    Public Shared Sub RenumberPositions()
        _session.Begin()
        Dim lalist As List(Of CAppointmentLabel) = retrieveList("[position]")
        If lalist Is Nothing Then lalist = New List(Of CAppointmentLabel)
        Dim pos As Integer = 1
        For Each al As CAppointmentLabel In lalist
            al.position = pos
            pos += 1
            al.update()
        Next
        _session.Finish()
    End Sub
    Sub update()
        hasError = False
        With session
            Try
                .PrepareSelect("UPDATE " & tablename & " SET " _
                    & "anzeigename=@p1,menuetext=@p2,farbe=@p3,kurz=@p4,[position]=@p5,deletable=@p6" _
                    & " WHERE id=@p20")

                .AddParam("anzeigename", name, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("menuetext", menuCaption, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("farbe", color, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("kurz", shortcut, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("position", position, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("deletable", deletable, DbType.Boolean, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                .AddParam("id", id, DbType.Int32, DataRowVersion.Original, OleDbType.Error, ParameterDirection.Input, True, 2)
                .ExecuteSelect()

                .FinishSelect()
            Catch ex As Exception
                .AbortSelect()
                hasError = True
                errMessage = ex.Message
            End Try
        End With
    End Sub
End Class
