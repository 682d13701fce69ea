' Turns a stored customer filter into a SQL WHERE fragment with matching OleDb parameters. The
' constructors load the filter and its detail rows by name or by id, and borrow the filter's
' connection. GetFilter then asks each detail for a where tuple for each active attribute. Tuples
' of the same attribute are joined with OR, and the attribute groups with AND.
Imports System.Data.OleDb
Imports System.Collections.Generic

Public Class FilterCheck
    Inherits CDbObjectGeneric

    Public Class CSqlFilter
        Public sql As String
        Public params As List(Of OleDbParameter)
        ''' <summary>
        ''' Copies the parameter list into an array in the same order, which is the order in which
        ''' the parameters were added alongside the SQL text.
        ''' </summary>
        Public ReadOnly Property ParamList() As OleDbParameter()
            Get
                Dim i As Integer
                Dim ar(params.Count - 1) As OleDbParameter
                For i = 0 To params.Count - 1
                    ar(i) = params(i)
                Next
                Return ar
            End Get
        End Property
        Public Sub New()
            params = New List(Of OleDbParameter)
        End Sub
    End Class


    'Attibutes
    Private sqlInst As CSqlFilter
    Private filter As CFilterCustomer
    Private filterDetails As List(Of CFilterCustomerDetail)


    'Methods
    Public Sub New(ByVal filterName As String)
        '' Get the Filter to work With
        GetFilter(filterName)
        Me.connection = filter.connection
        Me.transaction = Nothing
        Me.sqlInst = New CSqlFilter
    End Sub
    Public Sub New(ByVal _filterID As Integer)
        '' Get the Filter to work With
        GetFilter(_filterID)
        Me.connection = filter.connection
        Me.transaction = Nothing
        Me.sqlInst = New CSqlFilter
    End Sub


    ''' <summary>
    ''' The details are loaded only when the filter itself loaded without error; otherwise
    ''' filterDetails stays Nothing.
    ''' </summary>
    Private Sub GetFilter(ByVal filterName As String)
        Dim det As New CFilterCustomerDetail
        filter = New CFilterCustomer(filterName)
        If Not filter.hasError Then
            filterDetails = det.retrieveList(filter.id)
        End If
    End Sub
    ''' <summary>
    ''' Unlike the name lookup, this loads the details whatever the filter load reported.
    ''' </summary>
    Private Sub GetFilter(ByVal filterID As Integer)
        Dim det As New CFilterCustomerDetail
        filter = New CFilterCustomer(filterID)
        filterDetails = det.retrieveList(filterID)
    End Sub

    ''' <summary>
    ''' A fresh CSqlFilter is created on each call, so parameters from an earlier call do not pile
    ''' up in the result.
    ''' </summary>
    Public Function GetFilter() As CSqlFilter
        sqlInst = New CSqlFilter
        sqlInst = GetFilterClause()
        Return sqlInst
    End Function

    ''' <summary>
    ''' Example: active attributes A and B, with two details each giving a where for both, produce
    ''' ((a0) OR (a1)) AND ((b0) OR (b1)). With a single detail the inner parentheses are dropped,
    ''' giving (a0) AND (b0). With no active attributes the sql is an empty string.
    ''' </summary>
    Protected Function GetFilterClause() As CSqlFilter
        Dim filterClause As String = ""
        Dim wherestr As String = ""
        Dim list As List(Of String) = filter.GetAllActiveAttributes
        Dim checkValue As Object
        Dim detail As CFilterCustomerDetail
        Dim count As Integer = 1
        Dim detailCount As Integer = 0

        If list.Count > 0 Then

            For Each item As String In list

                wherestr = ""

                For detCounter As Integer = 0 To filterDetails.Count - 1
                    detailCount = detCounter

                    detail = filterDetails(detCounter)
                    checkValue = detail.GetValue(item)
                    Dim res As CDbObjectGeneric.CWhereTupel = detail.GetWhere(item, detailCount)

                    If res IsNot Nothing Then

                        ' Add the Parameters
                        For Each prm As OleDbParameter In res.paramL
                            sqlInst.params.Add(prm)
                        Next

                        If filterDetails.Count > 1 Then
                            ' A detail that returns Nothing adds nothing, so the first non-empty
                            ' tuple starts the group without a leading OR even when its index is
                            ' above 0.
                            If detCounter > 0 AndAlso wherestr <> "" Then
                                wherestr = wherestr + " OR (" + res.where + ")"
                            Else
                                wherestr = wherestr + "(" + res.where + ")"
                            End If
                        Else
                            wherestr = wherestr + res.where
                        End If

                    End If

                Next


                ' now check if string empty - add it
                If wherestr <> "" Then
                    ' Every attribute group after the first non-empty one gets a leading " AND ".
                    If filterClause <> "" Then
                        filterClause = filterClause + " AND (" + wherestr + ")"
                    Else
                        filterClause = filterClause + "(" + wherestr + ")"
                    End If
                End If

                count = count + 1
            Next
        End If
        list.Clear()

        sqlInst.sql = filterClause
        Return sqlInst
    End Function

End Class
