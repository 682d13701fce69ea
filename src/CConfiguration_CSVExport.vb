''' <summary>
''' Holds one CSV export column's caption, visibility and position, loading and saving the last two
''' under profile keys built from the caption; the comparer orders columns by ascending position.
''' </summary>
Public Class CJournalPosExportColumn
    Public caption As String = ""
    Public visible As Boolean = True
    Public pos As Integer = 0
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Stored profile values override the passed visibility and position when readFromRegistry
    ''' is True and the caption is non-empty.
    ''' </summary>
    Public Sub New(_caption As String, _visible As Boolean, _pos As Integer, Optional readFromRegistry As Boolean = True)
        caption = _caption
        visible = _visible
        pos = _pos
        If readFromRegistry Then
            Read()
        End If
    End Sub


    Private Sub Read()
        If caption <> "" Then
            ' The key is "CSV_Export_<caption>_v"; a Nothing result keeps the visibility passed to
            ' the constructor.
            Dim val As Object = CConfiguration.SysGetProfile(String.Format("CSV_Export_{0}_v", caption), "")
            If val IsNot Nothing Then
                visible = CBool(val)
            End If

            val = CConfiguration.SysGetProfile(String.Format("CSV_Export_{0}_p", caption), "")
            ' Only a non-negative stored position replaces the passed one.
            If val IsNot Nothing And val >= 0 Then
                pos = CInt(val)
            End If
        End If
    End Sub

    Public Sub save()
        ' Writes both keys even when the caption is empty, unlike Read, which skips loading then.
        CConfiguration.SysSetProfile(Of Boolean)(String.Format("CSV_Export_{0}_v", caption), visible, "")
        CConfiguration.SysSetProfile(Of Integer)(String.Format("CSV_Export_{0}_p", caption), pos, "")
    End Sub

End Class

Public Class CConfigExportComparer
    Implements Collections.Generic.IComparer(Of CJournalPosExportColumn)

    Public Function Compare(x As CJournalPosExportColumn, y As CJournalPosExportColumn) As Integer Implements Collections.Generic.IComparer(Of CJournalPosExportColumn).Compare
        ' For example, positions 3 and 1 give a positive result, so position 1 sorts first; equal
        ' positions return 0.
        Return x.pos.CompareTo(y.pos)
    End Function

End Class
