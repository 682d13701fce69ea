' Lets the user edit one stored customer filter in a vertical grid, where each editor row is a
' criterion and each record is one alternative backed by a CFilterCustomerDetail. Load reads the
' filter and its alternatives, creating both when the filter is empty, enables and colours rows
' from the filter's flags, and fills the bound data sets. Toggling a row writes its flag into the
' filter, while StoreFilter copies every grid cell into the matching alternative and saves them
' all. Because adding or deleting an alternative saves at once, Cancel undoes the session from
' snapshots taken at load and from lists of created and deleted alternative ids.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Public Class DlgFreeFilter
    Dim filterID As Integer
    Dim filter As CFilterCustomer
    ''' <summary>
    ''' Separate copy loaded at start, so Cancel can write the original values back after
    ''' StoreFilter has already overwritten the stored filter.
    ''' </summary>
    Dim filterOld As CFilterCustomer
    Dim filterDetail As List(Of CFilterCustomerDetail)
    Dim filterDetailOLD As List(Of CFilterCustomerDetail)
    Dim filterNew As Boolean
    ''' <summary>
    ''' Ids collected during the session: deleted ones are re-inserted on Cancel, and new ones are
    ''' deleted on Cancel.
    ''' </summary>
    Dim filterDetailDeleted As New List(Of Integer)
    Dim filterDetailNew As New List(Of Integer)
    ''' <summary>
    ''' Index of the focused record at the last grid click; since each record is shown as a column,
    ''' this picks the alternative to delete.
    ''' </summary>
    Dim clickedColumn As Integer
    Dim selOnColor As Color
    Dim selOffColor As Color
    Dim onColor As Color
    Dim offColor As Color
    Dim TFile As String
    Public Sub New(ByVal _filterID As Integer)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        filterID = _filterID
        ' Enabled criterion rows are orange and disabled ones white; the focused cell uses the
        ' stronger or paler variant so the focus stays visible in both states.
        selOnColor = Color.OrangeRed
        selOffColor = Color.LightYellow
        onColor = Color.Orange
        offColor = Color.White
        Me.FilterGrid.Appearance.RecordValue.BackColor = onColor
        Me.FilterGrid.Appearance.FocusedRecord.BackColor = onColor
        Me.FilterGrid.Appearance.DisabledRecordValue.BackColor = offColor
        TranslateMe()
    End Sub
    ''' <summary>
    ''' Sets the localization file first, because translate reads TFile on every call.
    ''' </summary>
    Private Sub TranslateMe()
        TFile = "customer.cfg"
        LocalizationManager.translateComponents(Me, TFile)
        ' Ten visit period entries with values 0 to 9, each labelled by the localized string of
        ' the same index; -1 means no image.
        For i = 0 To 9
            visitPeriodCombo.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem(translate(CStr(i)), i, -1))
        Next
    End Sub
    Private Function translate(ByVal index As String) As String
        ' The index arrives as text and is turned into an integer, so a non-numeric value makes
        ' CInt throw.
        Return LocalizationManager.GetLocalizedString(TFile, CInt(index))
    End Function
    Private Sub DlgFreeFilter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim filterTemp As New CFilterCustomerDetail
        filter = New CFilterCustomer(filterID)
        ' A filter that cannot be loaded is created at once with one empty alternative, and
        ' filterNew tells Cancel to delete both again.
        If filter.isEmpty Then
            filter.name = "Neuer Filter"
            filter.insert()
            filterNew = True
            filterTemp.filterID = filter.id
            filterTemp.insert()
            filterDetailNew.Add(filterTemp.id)
            ' Switch to the new id so that the detail list and the table fill below find the
            ' alternative just inserted.
            filterID = filter.id
        Else
            filterOld = New CFilterCustomer(filterID)
            filterDetailOLD = filterTemp.retrieveList(filterID)
        End If
        ' Read after the optional insert, so for a new filter the list already holds its first
        ' alternative.
        filterDetail = filterTemp.retrieveList(filterID)
        filterName.Text = filter.name
        Dim row As DevExpress.XtraVerticalGrid.Rows.BaseRow = Nothing
        Dim child As DevExpress.XtraVerticalGrid.Rows.BaseRow = Nothing
        Dim value As Object = Nothing
        ' Only editor rows that are direct children of top-level category rows are visited;
        ' StoreFilter walks the grid the same way.
        For index = 0 To FilterGrid.Rows.Count - 1
            row = FilterGrid.Rows(index)
            If row.XtraRowTypeID = DevExpress.XtraVerticalGrid.Rows.RowTypeEnum.RowCategory Then
                With CType(row, DevExpress.XtraVerticalGrid.Rows.CategoryRow).ChildRows
                    For i = 0 To .Count - 1
                        child = .Item(i)
                        If child.XtraRowTypeID = DevExpress.XtraVerticalGrid.Rows.RowTypeEnum.RowEditor Then
                            value = filter.GetValue(child.Properties.FieldName)
                            ' A criterion with no stored flag keeps its designer state; otherwise
                            ' the flag sets both Enabled and the row colour.
                            If Not value Is Nothing Then
                                CType(child, DevExpress.XtraVerticalGrid.Rows.EditorRow).Enabled = CBool(value)
                                If value = True Then
                                    CType(child, DevExpress.XtraVerticalGrid.Rows.EditorRow).Appearance.BackColor = onColor
                                Else
                                    CType(child, DevExpress.XtraVerticalGrid.Rows.EditorRow).Appearance.BackColor = offColor
                                End If
                            End If
                        End If
                    Next
                End With
            End If
        Next
        ' Fills the grid's records with the alternatives of this filter; the other fills supply
        ' lookup lists.
        Me.Filter_detailsTableAdapter.FillByFilterID(Me.Sms_pro_customerDataSet.filter_details, filterID)
        Me.Geschlecht_luTableAdapter.Fill(Me.Sms_pro_systemDataSet.geschlecht_lu)
        Me.MitarbeiterTableAdapter.FillByActivity(Me.Sms_pro_employeeDataSet.mitarbeiter, 0)
        Me.KundeTableAdapter.Fill(Me.Sms_pro_customerDataSet.kunde)


        FilterGrid.FocusedRow = FilterGrid.Rows.Item("sex")
    End Sub

    Private Sub FilterGrid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles FilterGrid.DoubleClick
        ' Double-clicking an editor row toggles whether that criterion is used.
        If FilterGrid.FocusedRow.XtraRowTypeID = DevExpress.XtraVerticalGrid.Rows.RowTypeEnum.RowEditor Then
            Dim row As DevExpress.XtraVerticalGrid.Rows.EditorRow = FilterGrid.FocusedRow
            FilterEnabled(Not row.Enabled)
        End If
    End Sub

    Private Sub activate4Filter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles activate4Filter.Click
        FilterEnabled(True)
    End Sub


    Private Sub NichtVerwendenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NichtVerwendenToolStripMenuItem.Click
        FilterEnabled(False)
    End Sub
    Private Sub FilterGrid_FocusedRowChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraVerticalGrid.Events.FocusedRowChangedEventArgs) Handles FilterGrid.FocusedRowChanged
        SetColorOfSelectedCell()
    End Sub
    Private Sub SetColorOfSelectedCell()
        ' Category rows are ignored, so the focused cell keeps its last colour while one is
        ' focused.
        If FilterGrid.FocusedRow.XtraRowTypeID = DevExpress.XtraVerticalGrid.Rows.RowTypeEnum.RowEditor Then
            Dim row As DevExpress.XtraVerticalGrid.Rows.EditorRow = FilterGrid.FocusedRow
            If row.Enabled Then
                FilterGrid.Appearance.FocusedCell.BackColor = selOnColor
            Else
                FilterGrid.Appearance.FocusedCell.BackColor = selOffColor
            End If
        End If
    End Sub
    Private Sub FilterEnabled(ByVal flag As Boolean)
        If FilterGrid.FocusedRow.XtraRowTypeID = DevExpress.XtraVerticalGrid.Rows.RowTypeEnum.RowEditor Then
            Dim row As DevExpress.XtraVerticalGrid.Rows.EditorRow = FilterGrid.FocusedRow
            row.Enabled = flag
            If row.Enabled Then
                row.Appearance.BackColor = onColor
            Else
                row.Appearance.BackColor = offColor
            End If
            ' The flag is stored on the filter by field name; it reaches storage only when
            ' StoreFilter calls filter.update.
            filter.SetValue(row.Properties.FieldName, row.Enabled)
            SetColorOfSelectedCell()
        End If
    End Sub

    Private Sub Ok_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok_Button.Click
        ' Saves before closing so the filter and every alternative hold the grid's current
        ' contents.
        StoreFilter()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Dim filterDetailTemp As New CFilterCustomerDetail
        ' A filter created by this dialog is removed completely, alternatives first.
        If filterNew Then
            filterDetailTemp.deleteAllOfFilter(filter.id)
            filter.delete()
        Else
            ' Otherwise the snapshots from load are written back: alternatives added in this
            ' session are deleted, ones deleted are inserted again, and every original alternative
            ' is updated to its loaded values.
            filterOld.update()
            For Each id As Integer In filterDetailNew
                filterDetailTemp.id = id
                filterDetailTemp.delete()
            Next
            For Each filterDetailItem As CFilterCustomerDetail In filterDetailOLD
                If filterDetailDeleted.Count > 0 Then
                    For Each id As Integer In filterDetailDeleted
                        If filterDetailItem.id = id Then
                            filterDetailItem.insert()
                        End If
                    Next
                End If
                filterDetailItem.update()
            Next
        End If
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub cmdNewAlternative_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewAlternative.Click, KriteriumBearbeitenToolStripMenuItem.Click
        ' Saving first keeps grid edits, since the refill below replaces the grid's records with
        ' the stored rows.
        StoreFilter()
        Dim filterDetailTemp As New CFilterCustomerDetail
        filterDetailTemp.filterID = filter.id
        filterDetailTemp.insert()
        ' The id is remembered so Cancel can delete this alternative again.
        filterDetailNew.Add(filterDetailTemp.id)
        filterDetail.Add(filterDetailTemp)
        Me.Filter_detailsTableAdapter.FillByFilterID(Me.Sms_pro_customerDataSet.filter_details, filterID)
    End Sub

    Private Sub cmdDeleteAlternative_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteAlternative.Click, LoescheAlternativeToolStripMenuItem.Click
        Dim rowdetailID As Integer
        Dim msgRes As MsgBoxResult
        ' At least one alternative must remain; removing the last one is offered only as deleting
        ' the whole filter.
        If filterDetail.Count > 1 Then
            ' The cell read from the record remembered by the last click gives the id of the
            ' alternative to delete.
            rowdetailID = CInt(FilterGrid.GetCellValue(Me.id, clickedColumn))
            ' Saved while grid records and filterDetail still line up by index, before the list
            ' shrinks.
            StoreFilter()
            For Each filterDetailItem As CFilterCustomerDetail In filterDetail
                If filterDetailItem.id = rowdetailID Then
                    filterDetailDeleted.Add(filterDetailItem.id)
                    filterDetailItem.delete()
                    filterDetail.Remove(filterDetailItem)
                    ' Leaving the loop right after Remove keeps the enumerator from moving on over
                    ' the changed list.
                    Exit For
                End If
            Next
            Me.Filter_detailsTableAdapter.FillByFilterID(Me.Sms_pro_customerDataSet.filter_details, filterID)
        Else
            msgRes = MsgBox("Wenn Sie die letzte Filter-Alternative entfernen, dann wird der Filter gelöscht. Möchten Sie das tun?", MsgBoxStyle.YesNo, "Hinweis")
            If msgRes = MsgBoxResult.Yes Then
                filterDetail(0).deleteAllOfFilter(filter.id)
                filter.delete()
                ' The dialog closes with OK even though the filter no longer exists.
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        End If
    End Sub

    Private Sub FilterGrid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles FilterGrid.Click
        clickedColumn = FilterGrid.FocusedRecord
    End Sub

    Private Sub Ellipse_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles Ellipse.ButtonClick
        EditCriterion(sender)
    End Sub
    ''' <summary>
    ''' Opens the criterion editor and, on OK, writes a readable expression into the editor control
    ''' that raised the button click.
    ''' </summary>
    Private Sub EditCriterion(ByRef sender As Control)
        Dim displayedText As String = ""
        Using dlgFilterEdit As New DlgFreeFilterEdit
            ' Localized word that joins the two bounds of a range, padded with spaces.
            Dim criterionText As String = " " & translate(23) & " "
            If dlgFilterEdit.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Operands 0 to 5 are single comparisons and 6 and 7 are ranges; for example
                ' operand 7 with bounds 18 and 30 gives ">=18", the joining word, then "<=30". Any
                ' other operand leaves the text empty, which clears the control.
                Select Case dlgFilterEdit.Operand
                    Case 0
                        displayedText = ">" & dlgFilterEdit.Contraint1
                    Case 1
                        displayedText = ">=" & dlgFilterEdit.Contraint1
                    Case 2
                        displayedText = "=" & dlgFilterEdit.Contraint1
                    Case 3
                        displayedText = "<>" & dlgFilterEdit.Contraint1
                    Case 4
                        displayedText = "<" & dlgFilterEdit.Contraint1
                    Case 5
                        displayedText = "<=" & dlgFilterEdit.Contraint1
                    Case 6
                        displayedText = ">" & dlgFilterEdit.Contraint1 & criterionText & "<" & dlgFilterEdit.Contraint2
                    Case 7
                        displayedText = ">=" & dlgFilterEdit.Contraint1 & criterionText & "<=" & dlgFilterEdit.Contraint2
                End Select
                sender.Text = displayedText
            End If
        End Using
    End Sub
    ''' <summary>
    ''' Saves the name and flags of the filter, then every alternative.
    ''' </summary>
    Private Sub StoreFilter()
        filter.name = filterName.Text
        filter.update()
        Dim row As DevExpress.XtraVerticalGrid.Rows.BaseRow = Nothing
        Dim child As DevExpress.XtraVerticalGrid.Rows.BaseRow = Nothing
        Dim value As Object = Nothing
        ' Record j of the grid is written into filterDetail(j), so the grid's record order must
        ' match the list's order.
        For j = 0 To filterDetail.Count - 1
            For i = 0 To FilterGrid.Rows.Count - 1
                row = FilterGrid.Rows(i)
                If row.XtraRowTypeID = DevExpress.XtraVerticalGrid.Rows.RowTypeEnum.RowCategory Then
                    With CType(row, DevExpress.XtraVerticalGrid.Rows.CategoryRow).ChildRows
                        For k = 0 To .Count - 1
                            child = .Item(k)
                            If child.XtraRowTypeID = DevExpress.XtraVerticalGrid.Rows.RowTypeEnum.RowEditor Then
                                value = FilterGrid.GetCellValue(child, j)
                                filterDetail(j).SetValue(child.Properties.FieldName, value)
                            End If
                        Next
                    End With
                End If
            Next
        Next
        For Each filterItemDetail As CFilterCustomerDetail In filterDetail
            filterItemDetail.update()
        Next
    End Sub

    Private Sub FilterdetailsBindingSource_CurrentChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
End Class
