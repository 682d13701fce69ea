' Loads every row of the skr table into CSkrMasterdata objects through a shared session, each
' object reading its own fields from the current row; errors set shared flags on CDbSessionObject
' instead of being thrown.
Imports System
Imports System.Collections.Generic
Imports System.Linq

Public Class CSkrMasterdata
    Inherits CSkrData

    Friend Shared _session As CDbSession = New CDbSession("system")

    Public Sub New()
        clear()
    End Sub

    Public Sub New(_account As String, _accountFrame As String)
        MyBase.New(_account, _accountFrame)
    End Sub

    Public Shared Function retrieveList() As List(Of CSkrMasterdata)
        Dim stmt As CDbSession = _session
        Dim skr As CSkrMasterdata = Nothing
        Dim skrList As List(Of CSkrMasterdata) = Nothing

        CDbSessionObject._hasError = False

        Try
            stmt.PrepareSelect("SELECT * FROM skr")

            ' A failed select returns Nothing; an exception returns an empty list, or Nothing if
            ' the list was not yet made.
            If stmt.ExecuteSelect() Then
                skrList = New List(Of CSkrMasterdata)

                While stmt.Read()
                    skr = New CSkrMasterdata
                    skr.readData(_session)
                    skrList.Add(skr)
                End While
            End If
            stmt.FinishSelect()

        Catch ex As Exception
            stmt.AbortSelect()

            CDbSessionObject._hasError = True
            CDbSessionObject._errMessage = ex.Message
            If skrList IsNot Nothing Then skrList.Clear()
        End Try

        Return skrList
    End Function

End Class
