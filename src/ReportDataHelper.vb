Imports System.Data.OleDb

''' <summary>
''' Reads the data of the reports (RepDailyCashClose, RepTransferAccount, RepTerminList,
''' RepCustomerData, RepInventory, RepEmplOverview) into a DataTable; values go in as ? parameters.
''' </summary>
Friend Module ReportDataHelper

    Friend Function FillTable(ByVal dbName As String, ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        Dim table As New DataTable()
        Using con As OleDbConnection = CDatabaseManager.Create().GetConnection(dbName, "")
            Using cmd As New OleDbCommand(sql, con)
                For i As Integer = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue("@p" & (i + 1).ToString(), values(i))
                Next
                Using da As New OleDbDataAdapter(cmd)
                    da.Fill(table)
                End Using
            End Using
        End Using
        Return table
    End Function

    ''' <summary>
    ''' Sum of a numeric column over the rows for which the filter holds (all rows for "").
    ''' </summary>
    Friend Function SumOf(ByVal table As DataTable, ByVal column As String, ByVal filter As String) As Decimal
        Dim r As Decimal = 0
        If table Is Nothing OrElse Not table.Columns.Contains(column) Then Return 0
        For Each row As DataRow In table.Select(filter)
            If Not IsDBNull(row(column)) Then r += CDec(row(column))
        Next
        Return r
    End Function

End Module
