''' <summary>
''' Widens one chosen DataGridView column so the visible columns fill the grid width. It first sums
''' the widths of all visible columns. If the dynamic column is at least its standard width, it gets
''' the leftover width minus 4 pixels; a negative leftover shrinks it. Any result below the standard
''' width is clamped back up to it, and any exception is ignored.
''' </summary>
Public Class CGridAddOns

    Public Shared Sub ResizeGrit_generic(sender As Object, dyncol As Integer, dynColStdWidth As Integer)
        Try
            Dim grid As DataGridView = CType(sender, DataGridView)
            Dim colcount, i As Integer
            Dim alreadyUsedWidth As Integer = 0, availableWidth As Integer = 0
            colcount = grid.ColumnCount
            'ermittle die Breite die durch alle anderen Spalten in Anspruch genommen ist
            For i = 0 To colcount - 1
                If grid.Columns(i).Visible = True Then alreadyUsedWidth += grid.Columns(i).Width
            Next i

            'Whatever left, is is our
            availableWidth = grid.Width - alreadyUsedWidth

            If grid.Columns(dyncol).Width >= dynColStdWidth Then
                grid.Columns(dyncol).Width += (availableWidth - 4)
            End If

            If grid.Columns(dyncol).Width < dynColStdWidth Then grid.Columns(dyncol).Width = dynColStdWidth
        Catch
        End Try

    End Sub
End Class
