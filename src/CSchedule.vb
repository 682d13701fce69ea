' Reads and reorders schedule labels and fetches a service lookup list from the database under the
' connection name "termin". Create hands out one shared instance, which CreateInstance builds
' around a connection from CDatabaseManager. The queries follow the helper sequence PrepareSelect,
' AddParam, ExecuteSelect, Read and Value, then FinishSelect, or AbortSelect when an exception
' occurs. ExchangePositionOfLabel uses Exists and GetColumnByName to swap the position values of
' two labels.
#Region " Option Statements "

Option Explicit On
Option Strict On

#End Region

#Region " Imports "

Imports System.Data.OleDb
Imports System.IO

#End Region

#Region " CSchedule "

Partial Public Class CSchedule
    Inherits CDbObjectGeneric

    Private Shared [this] As CSchedule

    ''' <summary>
    ''' Caches the instance on first use. If no connection was available it stays Nothing, and the
    ''' next call tries again.
    ''' </summary>
    Public Shared Function Create() As CSchedule
        If [this] Is Nothing Then
            [this] = CreateInstance()
        End If

        Return [this]
    End Function

    ''' <summary>
    ''' Builds a new, uncached instance on each call, or returns Nothing when GetConnection yields
    ''' no connection.
    ''' </summary>
    Public Shared Function CreateInstance() As CSchedule
        Dim obj As CSchedule = Nothing
        Dim conn As OleDbConnection = CDatabaseManager.Create.GetConnection("termin", "")
        If conn IsNot Nothing Then
            obj = New CSchedule(conn)
        End If
        Return obj
    End Function

    Sub New(ByVal _connection As OleDbConnection, Optional ByVal _transaction As OleDbTransaction = Nothing)
        connection = _connection
        transaction = _transaction
    End Sub

    Public Class CScheduleLabel
        Public id As Integer
        Public name As String
        Public menu As String
        Public color As Integer
        Public shortcut As String
        Public position As Integer

        ''' <summary>
        ''' color holds a packed ARGB integer. For example, -65536 (hex FFFF0000) gives alpha 255,
        ''' red 255, green 0 and blue 0, which is an opaque red.
        ''' </summary>
        Public ReadOnly Property labelColor() As System.Drawing.Color
            Get
                Return Drawing.Color.FromArgb(color)
            End Get
        End Property
    End Class

    Public Class CScheduleAppointment
        Public id As Integer
        Public customer_id As Integer
        Public customer_name As String
        Public resource_id As Integer
        Public type As Integer
        Public startDate As Date
        Public endDate As Date
        Public wholeDay As Boolean
        Public subject As String
        Public remark As String
        Public [status] As Integer
        Public label As Integer
        Public customfield As String
    End Class

    ''' <summary>
    ''' Returns the labels ordered by position, or an empty list when there are no rows. Returns
    ''' Nothing when ExecuteSelect reports failure or any step throws.
    ''' </summary>
    Friend Function GetLabels() As List(Of CScheduleLabel)
        Dim labels As List(Of CScheduleLabel) = Nothing
        Try
            PrepareSelect("SELECT * FROM labels ORDER BY [position]")
            If ExecuteSelect() Then
                labels = New List(Of CScheduleLabel)
                Do While Read()
                    Dim l As New CScheduleLabel
                    l.id = CInt(Value("id"))
                    ' Column names differ from field names: menuetext feeds menu, anzeigename
                    ' feeds name, farbe feeds color and kurz feeds shortcut.
                    l.menu = CStr(Value("menuetext", "String"))
                    l.name = CStr(Value("anzeigename", "String"))
                    l.color = CInt(Value("farbe", "Integer"))
                    l.shortcut = CStr(Value("kurz", "String"))
                    l.position = CInt(Value("position", "Integer"))
                    labels.Add(l)
                Loop
            End If
            FinishSelect()
        Catch ex As Exception
            AbortSelect()
            ' A failure midway discards the rows read so far, so a caller never gets a partial
            ' list.
            If labels IsNot Nothing Then labels.Clear()
            labels = Nothing
        End Try
        Return labels
    End Function

    Friend Function GetServices() As List(Of CLookup)

        Return GetLookupList("planservice_lu", "id", _
                                   "bezeichnung", "bezeichnung")
    End Function


    ''' <summary>
    ''' Has no error handling of its own, so a database exception reaches the caller.
    ''' </summary>
    Friend Function Exists(ByVal id As Integer) As Boolean
        Dim ex As Boolean = False

        PrepareSelect("SELECT id FROM labels WHERE id=@p1")
        AddParam("id", id, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
        If ExecuteSelect() Then
            ex = True
        End If
        FinishSelect()

        Return ex
    End Function

    Friend Sub ExchangePositionOfLabel(ByVal id1 As Integer, ByVal id2 As Integer)
        Try
            ' And evaluates both Exists calls. When either label is missing, nothing changes and
            ' no error is raised.
            If Exists(id1) And Exists(id2) Then
                Dim pos1, pos2 As Integer
                ' Both positions are read before either update, so the swap uses the original
                ' values. For example, id1 at position 2 and id2 at position 5 end with id1 at 5
                ' and id2 at 2.
                pos1 = CInt(GetColumnByName("labels", id1, "id", "position"))
                pos2 = CInt(GetColumnByName("labels", id2, "id", "position"))

                PrepareSelect("UPDATE labels SET [position]=@p1 WHERE (id=@p2)")
                AddParam("position", pos2, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                AddParam("id", id1, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                ExecuteSelect()

                PrepareSelect("UPDATE labels SET [position]=@p2 WHERE (id=@p1)")
                AddParam("position", pos1, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                AddParam("id", id2, DbType.Int32, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True)
                ExecuteSelect()
                FinishSelect()
            End If
        Catch ex As Exception
            AbortSelect()
            ' The original exception is replaced by one with a fixed message, so its cause is not
            ' passed on.
            Throw New Exception("Zeile konnte nicht verschoben werden.")
        End Try
        
    End Sub


End Class

#End Region
