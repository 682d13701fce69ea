' Loads rows of the bundesland_lu table into CCountry objects, either one row by id through the
' constructor or as a list through the shared retrieveList. Every query runs on the session
' returned by _session. That is the session passed to ConnectToSession while one is connected, and
' the class's own "system" session otherwise, so connecting redirects both instance and shared
' queries until DisconnectFromSession is called. readData copies the session's current row onto
' the public fields.
Imports System.Data
Imports System.Data.OleDb
Public Class CCountry : Inherits CDbSessionObject

#Region "attributes"

    Public stateNo As String
    Public name As String
    Public abbreviation As String
    Public code As Long
#End Region

#Region "overrides"
    ''' <summary>
    ''' Shared by all CCountry instances; while it is set, _session returns it in place of the
    ''' private "system" session.
    ''' </summary>
    Friend Shared _connectedSession As CDbSession = Nothing
    Protected Shared _tablename As String = "bundesland_lu"
    Protected Shared __session As CDbSession = New CDbSession("system")

    Public Shared Sub ConnectToSession(ByRef sess As CDbSession)
        _connectedSession = sess
    End Sub

    Public Shared Sub DisconnectFromSession()
        _connectedSession = Nothing
    End Sub

    Friend Shared ReadOnly Property _session() As CDbSession
        Get
            If _connectedSession IsNot Nothing Then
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
#End Region

#Region "constructors"
    Sub New()
        Me.clear()
    End Sub

    ''' <summary>
    ''' clear sets id to 0, so id has to be assigned after clear and before retrieve.
    ''' </summary>
    Sub New(ByVal _id As Integer)
        Me.clear()
        id = _id
        Me.retrieve()
    End Sub
#End Region

    Public Overrides Sub clear()
        stateNo = ""
        id = 0
        name = ""
        abbreviation = ""
        code = 0
    End Sub

    Public Overrides Sub readData(ByRef sess As CDbSession)
        With sess
            id = CInt(.Value("id", DbType.Int32))
            stateNo = CStr(.Value("staat", DbType.AnsiString))
            name = CStr(.Value("bezeichnung", DbType.AnsiString))
            abbreviation = CStr(.Value("abbr", DbType.AnsiString))
            ' The code column is read as Int32 and widened to Long.
            code = CLng(.Value("code", DbType.Int32))
        End With
    End Sub

    Public Shared Function retrieveList(ByVal _country As String, Optional ByVal orderByField As String = "") As List(Of CDbSessionObject)
        Dim list As List(Of CDbSessionObject) = Nothing
        ' Reset at the start so the flag reflects only this call.
        _hasError = False

        'only column names may be used for sorting
        If orderByField <> "" AndAlso Not System.Text.RegularExpressions.Regex.IsMatch(orderByField, "^[\w\s,\.]+$") Then
            ' Only letters, digits, underscores, whitespace, commas and dots pass, as in "name,
            ' abbr DESC"; anything else drops the ORDER BY rather than failing the query.
            orderByField = ""
        End If

        With _session
            Dim pe As CCountry = Nothing
            Try

                .PrepareSelect("SELECT * FROM " + _tablename + " WHERE state=@p1" + IIf(orderByField <> "", " ORDER BY " + orderByField, ""))
                .AddParam("state", _country, DbType.AnsiString, DataRowVersion.Current, OleDbType.Error, ParameterDirection.Input, True, 2)
                ' When ExecuteSelect returns False, list stays Nothing, which callers must tell
                ' apart from an empty list.
                If .ExecuteSelect Then
                    list = New List(Of CDbSessionObject)
                    While .Read()
                        pe = New CCountry
                        ' readData is given the same session whose cursor Read has just advanced.
                        pe.readData(_session)
                        list.Add(pe)
                    End While
                End If
                .FinishSelect()
            Catch ex As Exception
                ' On any exception the select is aborted and the message stored, and a list
                ' already started is emptied, so the caller gets Nothing, an empty list or all
                ' rows, never part of them.
                .AbortSelect()
                _hasError = True
                _errMessage = ex.Message
                If list IsNot Nothing Then
                    list.Clear()
                End If
            End Try

        End With
        Return list
    End Function

End Class
