' A dialog for choosing which journal export columns are shown and in what order, plus three
' export options stored in the profile. On load, eleven columns are built, sorted with the
' comparer and shown as checkable items. The up and down buttons reorder items in the list control
' only. On OK, each item is matched back to its column by caption and given its list index as
' position and its check state as visibility. The columns are then re-sorted and each one is
' saved.
Imports System.Windows.Forms

Public Class DlgConfigJournalExport

#Region "Properties"
  Friend Property IncomeExpenseSameColumn() As Boolean
    Get
      ' The getter converts the stored profile value with CBool. The setter writes it back as a
      ' Boolean under the same key.
      Return CBool(CConfiguration.SysGetProfile("CSV_Export_IncomeExpenseSameColumn", ""))
    End Get
    Set(ByVal value As Boolean)
      CConfiguration.SysSetProfile(Of Boolean)("CSV_Export_IncomeExpenseSameColumn", value, "")
    End Set
  End Property

  Friend Property CashAccountVisible() As Boolean
    Get
      Return CBool(CConfiguration.SysGetProfile("CSV_Export_CashAccountVisible", ""))
    End Get
    Set(ByVal value As Boolean)
      CConfiguration.SysSetProfile(Of Boolean)("CSV_Export_CashAccountVisible", value, "")
    End Set
  End Property

  Friend Property EntityVisible() As Boolean
    Get
      Return CBool(CConfiguration.SysGetProfile("CSV_Export_EntityVisible", ""))
    End Get
    Set(ByVal value As Boolean)
      CConfiguration.SysSetProfile(Of Boolean)("CSV_Export_EntityVisible", value, "")
    End Set
  End Property


  ''' <summary>
  ''' Columns are built on load and matched to list items by caption, so captions must stay unique.
  ''' </summary>
  Private exportColumnn As List(Of CJournalPosExportColumn)

#End Region

#Region "Sort"
  Private sorter As New CConfigExportComparer()
#End Region

#Region "Methods"
  Public Sub New()

    ' Dieser Aufruf ist für den Designer erforderlich.
    InitializeComponent()

    ' Fügen Sie alle Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
    exportColumnn = New List(Of CJournalPosExportColumn)()

  End Sub
#End Region


  Private Sub ReadColumnList()
    exportColumnn.Add(New CJournalPosExportColumn("Konto", True, 0, True))
    exportColumnn.Add(New CJournalPosExportColumn("Buchungsdatum", True, 1, True))
    exportColumnn.Add(New CJournalPosExportColumn("Belegnr", True, 2, True))
    exportColumnn.Add(New CJournalPosExportColumn("Buchungstext", True, 3, True))
    exportColumnn.Add(New CJournalPosExportColumn("Ausgabe", True, 4, True))
    exportColumnn.Add(New CJournalPosExportColumn("Einnahme", True, 5, True))
    exportColumnn.Add(New CJournalPosExportColumn("Bestand", True, 6, True))
    exportColumnn.Add(New CJournalPosExportColumn("Art", True, 7, True))
    exportColumnn.Add(New CJournalPosExportColumn("Konto-Bezeichnung", True, 8, True))
    exportColumnn.Add(New CJournalPosExportColumn("MwSt", True, 9, True))
    exportColumnn.Add(New CJournalPosExportColumn("Steuerbetrag", True, 10, True))

    ' Display order follows this sort, because DisplayColumnList adds items in list order.
    exportColumnn.Sort(sorter)

  End Sub

  Private Sub DisplayColumnList()
    For Each journalColumnn As CJournalPosExportColumn In exportColumnn
      ' Each item carries the column's position as its value and the caption as its description.
      ' It is checked when the column is visible and is added as enabled.
      ColumnFields.Items.Add(journalColumnn.pos, journalColumnn.caption, _
                             IIf(journalColumnn.visible, CheckState.Checked, CheckState.Unchecked), _
                             True)
    Next
  End Sub

  Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ok_Button.Click
    Dim index As Integer
    Dim item As DevExpress.XtraEditors.Controls.CheckedListBoxItem
    For index = 0 To ColumnFields.ItemCount - 1
      item = ColumnFields.Items(index)

      For Each journalColumnn As CJournalPosExportColumn In exportColumnn
        ' Items are matched by caption because the position stored on an item goes stale once
        ' items move. The item's current index is the new position. For example, moving "Belegnr"
        ' up from index 2 to 1 gives it pos 1, and "Buchungsdatum", now at index 2, gets pos 2.
        If (journalColumnn.caption = item.Description) Then
          journalColumnn.pos = index
          journalColumnn.visible = item.CheckState = CheckState.Checked
        End If
      Next
      item = Nothing
    Next

    ' Re-sorting after the positions change means the columns are saved in their new order.
    exportColumnn.Sort(sorter)
    For Each journalColumnn As CJournalPosExportColumn In exportColumnn
      journalColumnn.save()
    Next

    Me.CashAccountVisible = Me.EdCashAccountVisible.Checked
    Me.IncomeExpenseSameColumn = Me.EdIncomeExpenseSameColumn.Checked
    Me.EntityVisible = Me.EdEntityVisible.Checked

    Me.DialogResult = System.Windows.Forms.DialogResult.OK
    Me.Close()
    ' ReadColumnList only appends, so clearing here keeps a later load from adding duplicate
    ' columns.
    exportColumnn.Clear()

  End Sub

  Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.Close()
    ' The list is emptied on cancel as well, so that changes nobody saved are discarded and the
    ' next load starts fresh.
    exportColumnn.Clear()
  End Sub

  Private Sub DlgCoupon_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

    ReadColumnList()
    DisplayColumnList()
    EdCashAccountVisible.Checked = Me.CashAccountVisible
    EdIncomeExpenseSameColumn.Checked = Me.IncomeExpenseSameColumn
    EdEntityVisible.Checked = Me.EntityVisible

  End Sub

  Private Sub cmdUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUp.Click

    Dim item As Object
    Dim currentIndex As Integer

    item = ColumnFields.SelectedItem
    If item IsNot Nothing Then

      currentIndex = ColumnFields.SelectedIndex
      ' The top item cannot move up. The earlier Nothing check already skips the case where no
      ' item is selected.
      If (currentIndex > 0) Then
        ' Remove item from Checked list, and from the underlying list
        ColumnFields.Items.RemoveAt(currentIndex)
        ' Insert item into new location in Checked List and underlying list
        ColumnFields.Items.Insert(currentIndex - 1, item)
        ' Ensure that the moved item remains selected
        ColumnFields.SelectedIndex = currentIndex - 1
      End If
    End If

    ColumnFields.Refresh()
  End Sub

  Private Sub cmdDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDown.Click

    Dim item As Object
    Dim currentIndex As Integer

    item = ColumnFields.SelectedItem
    If item IsNot Nothing Then

      currentIndex = ColumnFields.SelectedIndex
      ' The last item cannot move down, so the move applies only when the selection is above the
      ' final index.
      If (currentIndex < ColumnFields.Items.Count - 1) Then
        ' Remove item from Checked list, and from the underlying list
        ColumnFields.Items.RemoveAt(currentIndex)
        ' Insert item into new location in Checked List and underlying list
        ColumnFields.Items.Insert(currentIndex + 1, item)
        ' Ensure that the moved item remains selected
        ColumnFields.SelectedIndex = currentIndex + 1
      End If
    End If

    ColumnFields.Refresh()
  End Sub

End Class
