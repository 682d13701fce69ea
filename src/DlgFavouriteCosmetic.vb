' Presents the saved cosmetic partial-treatment favourites in an editable grid and writes the
' user's changes back when the dialog is confirmed. On load it fills the region, technique and
' type lookup tables, reads the favourites and adds each one to the grid wrapper. Removing a row
' queues its favourite for deletion. Confirming writes every grid row back, then deletes the
' queued favourites. The ellipsis buttons on the technique and type lookups open an editor for
' that table.
Imports DevExpress.XtraEditors

Public Class DlgFavouriteCosmetic

  Dim myValue As CCosmeticTreatmentData
  Dim customerID As Integer
  ''' <summary>
  ''' Created in the constructor, so it exists before Load adds rows to it.
  ''' </summary>
  Dim cosmeticGrid As CMultiColumnDataGrid

  Dim types As List(Of CLookup)

  ''' <summary>
  ''' Deletions wait here until confirmation, so cancelling keeps the removed favourites in the
  ''' database.
  ''' </summary>
  Dim removedFavourites As New List(Of CCollectionCosmeticPartlyTreatmentData)

  ''' <summary>
  ''' Filled once in Load; grid rows are matched back to these objects by id.
  ''' </summary>
  Dim favourites As List(Of CDbSessionObject)

  'Loads the lookups for the dialog
  Private Sub LoadLookups()

    Dim myDbSession As New calrodex.CDbSession("kunde")

    types = myDbSession.GetLookupList("kosmetiktyp_lu", "id", "bezeichnung", "")


  End Sub


  Sub New()

    ' Dieser Aufruf ist für den Designer erforderlich.
    InitializeComponent()

    ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
    cosmeticGrid = New CMultiColumnDataGrid(cosmeticPartlyTreatmentGrid)

  End Sub

  Private Sub DlgFormularCosmetic_Load(sender As Object, e As EventArgs) Handles Me.Load


    Me.Kosmetik_beh_region_luTableAdapter.Fill(Me.Sms_pro_customerDataSet.kosmetik_beh_region_lu)
    Me.kosmetikTechnik_luTableAdapter.Fill(Me.Sms_pro_customerDataSet.kosmetiktechnik_lu)
    Me.Kosmetiktyp_luTableAdapter.Fill(Me.Sms_pro_customerDataSet.kosmetiktyp_lu)

    ' Each entry is cast to the favourite type when it is added to the grid.
    favourites = CCollectionCosmeticPartlyTreatmentData.retrieveList("")

    For Each fav As CCollectionCosmeticPartlyTreatmentData In favourites
      cosmeticGrid.AddToList(fav)
    Next

    LoadLookups()

  End Sub


  'Confirms the dialog
  Private Sub cmdOK_CheckedChanged(sender As Object, e As EventArgs) Handles cmdOK.CheckedChanged

    DialogResult = Windows.Forms.DialogResult.OK

    ' The id column decides the path for each row: a positive id is found in favourites and
    ' updated, while 0 or less creates and inserts a new object.
    For i As Integer = 0 To cosmeticGrid.RowCount - 1

      Dim row As DataRow
      Dim rowId As Integer
      Dim listRow As CCollectionCosmeticPartlyTreatmentData

      row = cosmeticGrid.GetRow(i)
      rowId = CType(row("id"), Integer)

      If rowId > 0 Then
        ' For example, a row with id 12 is mapped to the loaded favourite whose id is 12.
        listRow = CType(favourites.FirstOrDefault(Function(pt As CDbSessionObject)
          Return pt.id = rowId
        End Function), CCollectionCosmeticPartlyTreatmentData)
      Else
        listRow = New CCollectionCosmeticPartlyTreatmentData
        myValue.PartlyTreatments.Add(listRow)
      End If

      ' An empty cell (DBNull) is saved as an empty text or as id 0.
      listRow.description = If(IsDBNull(row("beschreibung")), "", CType(row("beschreibung"), String))
      listRow.regionId = If(IsDBNull(row("region_id")), 0, CType(row("region_id"), Integer))
      listRow.product = If(IsDBNull(row("produkt")), "", CType(row("produkt"), String))
      listRow.techniqueId = If(IsDBNull(row("technik_id")), 0, CType(row("technik_id"), Integer))
      listRow.typId = If(IsDBNull(row("typ_id")), 0, CType(row("typ_id"), Integer))
      ' This repeats the earlier id test, so the lookup and the write always take the same branch.
      If rowId > 0 Then
        listRow.update()
      Else
        listRow.insert()
      End If

    Next

    ' Deletes run only after all updates and inserts are done.
    For Each removedRow As CCollectionCosmeticPartlyTreatmentData In removedFavourites
      removedRow.delete()
    Next

    Close()

  End Sub

  Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
    ' Nothing is written here, so grid edits and queued removals are dropped.
    DialogResult = Windows.Forms.DialogResult.Cancel
    Close()
  End Sub

  Private Sub cmdRemovePartlyTreatment_Click(sender As Object, e As EventArgs) Handles cmdRemovePartlyTreatment.Click
    Dim rowId As Integer
    rowId = CType(cosmeticGrid.GetSelectedRowColumnValue("id"), Integer)

    ' Only rows loaded from the database have a positive id. New, unsaved rows are just taken out
    ' of the grid.
    If rowId > 0 Then
      Dim removedRow As CCollectionCosmeticPartlyTreatmentData

      removedRow = CType(favourites.FirstOrDefault(Function(pt As CDbSessionObject)
                                                       Return pt.id = rowId
                                                     End Function), CCollectionCosmeticPartlyTreatmentData)
      If removedRow IsNot Nothing Then
        removedFavourites.Add(removedRow)
      End If
    End If

    ' The selected row is removed from the grid whether or not it was queued.
    cosmeticGrid.RemoveSelected()
  End Sub

  Private Sub EditCosmeticTechnique_Click(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemLookUpTechnique.ButtonClick
    ' Only the ellipsis button opens the editor; other buttons are ignored.
    If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
      Using dlg As New DlgLookupEdit("Technik", "kosmetiktechnik_lu", CCosmeticTreatmentData._session, "bezeichnung")

      If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
        ' Refilling the table makes the edited entries appear in the lookup.
        kosmetikTechnik_luTableAdapter.Fill(Sms_pro_customerDataSet.kosmetiktechnik_lu)
      End If
      End Using
    End If
  End Sub

  Private Sub EditCosmeticTyp_Click(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemLookUpTyp.ButtonClick
    If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
      Using dlg As New DlgLookupEdit("Behandlungstyp", "kosmetiktyp_lu", CCosmeticTreatmentData._session, "bezeichnung")

      If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
        ' The type lookup is refilled for the same reason.
        Kosmetiktyp_luTableAdapter.Fill(Sms_pro_customerDataSet.kosmetiktyp_lu)
      End If
      End Using
    End If
  End Sub


End Class
