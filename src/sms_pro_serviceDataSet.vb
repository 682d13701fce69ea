' Extends the typed dataset's dienstleistung table with a handler that runs before any column
' value changes.
Partial Class sms_pro_serviceDataSet

    Partial Class dienstleistungDataTable

        ''' <summary>
        ''' ColumnChanging is raised before the proposed value is stored in the row.
        ''' </summary>
        Private Sub dienstleistungDataTable_ColumnChanging(ByVal sender As System.Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles Me.ColumnChanging
            If (e.Column.ColumnName = Me.bezeichnungColumn.ColumnName) Then
            End If

        End Sub

    End Class

End Class
