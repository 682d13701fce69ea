' Dialog for editing one cosmetic treatment and its list of partial treatments. The caller must
' set cosmeticTreatment before showing the form, because the Load handler fills the grid from that
' object. On confirm the grid rows are written back into the same object, and stored partial
' treatments removed in the grid are deleted. Saved favourites can be turned into new grid rows
' through a context menu grouped by treatment type.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports salonpilot.CDbSession, calrodex.CRecordKeeper
Imports System.ComponentModel
Imports salonpilot.CMultiColumnDataGrid

Public Class DlgFormularCosmetic


    ''' <summary>
    ''' The treatment being edited. The getter writes the control values back into this same object
    ''' instead of creating a new one.
    ''' </summary>
    Private myValue As CCosmeticTreatmentData
    ''' <summary>
    ''' Kept aside in the setter and written back unchanged in the getter, since no control on the
    ''' form shows the customer.
    ''' </summary>
    Dim customerID As Integer

    Private cosmeticGrid As CMultiColumnDataGrid
    ''' <summary>
    ''' Treatment-type lookups from LoadLookups, used only to group the favourites menu.
    ''' </summary>
    Private types As List(Of CLookup)

    Public Sub New()
        InitializeComponent()
        cosmeticGrid = New CMultiColumnDataGrid(cosmeticPartlyTreatmentGrid)
    End Sub

    ''' <summary>
    ''' Reads the kosmetiktyp_lu lookup table into CLookup entries through a new session.
    ''' </summary>
    Private Sub LoadLookups()
        Dim myDbSession As CDbSession
        myDbSession = New CDbSession("kunde")
        types = myDbSession.GetLookupList("kosmetiktyp_lu", "id", "bezeichnung", "bezeichnung")
    End Sub


    Public Property cosmeticTreatment() As CCosmeticTreatmentData
        Set(value As CCosmeticTreatmentData)
            ' Loads the treatment's fields into the controls and remembers the object itself, so
            ' the getter can update and return it.
            With value
                myValue = value
                dlgMA.EditValue = .employeeId
                dlgDate.EditValue = .treatmentDate
                dlgRemark.EditValue = .remark
                dlgPrice.EditValue = .price
                customerID = .customerId
            End With
        End Set
        Get
            With myValue
                .customerId = customerID
                .employeeId = dlgMA.EditValue
                .treatmentDate = dlgDate.EditValue
                ' The remark is read from Text, while the other fields are read from EditValue.
                .remark = dlgRemark.Text
                .price = dlgPrice.EditValue
            End With
            Return myValue
        End Get
    End Property

    Private Sub DlgFormularCosmetic_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Dim teil As CCosmeticPartlyTreatmentData
        ' The lookup tables are filled first, so the grid's region, technique and type columns can
        ' show names for the rows added below.
        Me.Kosmetik_beh_region_luTableAdapter.Fill(Me.Sms_pro_customerDataSet.kosmetik_beh_region_lu)
        Me.kosmetikTechnik_luTableAdapter.Fill(Me.Sms_pro_customerDataSet.kosmetiktechnik_lu)
        Me.Kosmetiktyp_luTableAdapter.Fill(Me.Sms_pro_customerDataSet.kosmetiktyp_lu)

        ' Bisherige MA laden und für Combobox aufbereiten
        If dlgMA.EditValue = 0 Then
            ' The query depends on whether the setter has already put a non-zero employee id into
            ' dlgMA, so it must run after cosmeticTreatment has been set.
            Me.MitarbeiterTableAdapter.FillByActivity(Me.Sms_pro_employeeDataSet.mitarbeiter, 0)
        Else
            Me.MitarbeiterTableAdapter.FillByActivityAndID(Me.Sms_pro_employeeDataSet.mitarbeiter, 0, dlgMA.EditValue)
        End If
        ' Liste öffnen und füllen

        For Each teil In myValue.PartlyTreatments
            ' Every existing partial treatment becomes one grid row; its id is later used to find
            ' the object again.
            cosmeticGrid.AddToList(teil)
        Next

        ' types must be loaded before FillFavoritesPalette, which loops over it to build the menu
        ' groups.
        Call Me.LoadLookups()
        Me.FillFavoritesPalette(Me.ContextMenuFavorites.Items)

    End Sub


    Private Sub cmdOK_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.CheckedChanged

        Dim i As Integer
        Dim row As DataRow
        Dim teilbehandl As CCosmeticPartlyTreatmentData
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

        ' Example: rows with ids 5 and 0. Row 5 updates the stored object already in the list in
        ' place. Row 0 builds a new object and is appended, so only new rows are added here.
        For i = 0 To cosmeticGrid.RowCount - 1
            row = cosmeticGrid.GetRow(i)
            teilbehandl = GetPartlyTreatmentOfRow(row)
            If teilbehandl.id = 0 Then
                myValue.PartlyTreatments.Add(teilbehandl)
            End If
        Next

        ' Stored partly treatments removed in the grid are deleted only here, once the dialog is
        ' confirmed; cancelling leaves them in storage. They leave the treatment's list too, so the
        ' caller does not save them again.
        For Each teilbehandl In removedPartlyTreatments
            teilbehandl.delete()
            myValue.PartlyTreatments.Remove(teilbehandl)
        Next

        Me.Close()
    End Sub

    ''' <summary>
    ''' Rows with an id above 0 are mapped back to the matching object in the treatment's list, and
    ''' all other rows get a fresh object. Either way the object's fields are overwritten from the
    ''' row.
    ''' </summary>
    Private Function GetPartlyTreatmentOfRow(row As DataRow) As Object
        Dim id As Integer = row("id")
        Dim result As CCosmeticPartlyTreatmentData
        If id > 0 Then
            result = myValue.PartlyTreatments.FirstOrDefault(Function(pt) pt.id = id)
        Else
            result = New CCosmeticPartlyTreatmentData
        End If
        result.cosmeticTreatmentId = myValue.id
        ' An empty cell (DBNull) is taken as an empty text or as id 0.
        result.description = If(IsDBNull(row("beschreibung")), "", row("beschreibung"))
        result.regionId = If(IsDBNull(row("region_id")), 0, row("region_id"))
        result.product = If(IsDBNull(row("produkt")), "", row("produkt"))
        result.techniqueId = If(IsDBNull(row("technik_id")), 0, row("technik_id"))
        result.typId = If(IsDBNull(row("typ_id")), 0, row("typ_id"))
        Return result
    End Function

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        ' Cancel discards the grid edits, because nothing is written back to myValue or deleted.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub cmdNewPartlyTreatment_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdNewPartlyTreatment.Click
        cosmeticGrid.AddToList(New CCosmeticPartlyTreatmentData)
        cosmeticGrid.Redraw()
    End Sub

    ''' <summary>
    ''' Stored partial treatments removed in the grid, collected until the dialog is confirmed.
    ''' </summary>
    Private removedPartlyTreatments As New List(Of CCosmeticPartlyTreatmentData)
    Private Sub cmdRemovePartlyTreatment_Click(sender As Object, e As EventArgs) Handles cmdRemovePartlyTreatment.Click
        ' Only rows with a stored id (above 0) are tracked. Rows not yet saved just leave the
        ' grid.
        Dim id As Integer = cosmeticGrid.GetSelectedRowColumnValue("id")
        If id > 0 Then
            Dim partlyTreatment As CCosmeticPartlyTreatmentData = myValue.PartlyTreatments.FirstOrDefault(Function(pt) pt.id = id)
            If partlyTreatment IsNot Nothing Then
                removedPartlyTreatments.Add(partlyTreatment)
            End If
        End If
        cosmeticGrid.RemoveSelected()
    End Sub

    Private Sub EditCosmeticTechnique_Click(sender As Object, e As ButtonPressedEventArgs) Handles RepositoryItemLookUpTechnique.ButtonClick
        ' Only the ellipsis button opens the lookup editor. After OK the dataset table is refilled
        ' so the grid's dropdown shows the edited entries.
        If e.Button.Kind = ButtonPredefines.Ellipsis Then
            Dim myEdit = New DlgLookupEdit("Technik", "kosmetiktechnik_lu", CCosmeticTreatmentData._session, "bezeichnung")
            If myEdit.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Me.kosmetikTechnik_luTableAdapter.Fill(Me.Sms_pro_customerDataSet.kosmetiktechnik_lu)
            End If

        End If
    End Sub

    Private Sub EditCosmeticTyp_Click(sender As Object, e As ButtonPressedEventArgs) Handles RepositoryItemLookUpTyp.ButtonClick
        If e.Button.Kind = ButtonPredefines.Ellipsis Then
            Dim myEdit = New DlgLookupEdit("Behandlungstyp", "kosmetiktyp_lu", CCosmeticTreatmentData._session, "bezeichnung")
            If myEdit.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Me.Kosmetiktyp_luTableAdapter.Fill(Me.Sms_pro_customerDataSet.kosmetiktyp_lu)
            End If
        End If
    End Sub

    Private Sub CmdSaveFavourite_Click(sender As Object, e As EventArgs) Handles CmdSaveFavourite.Click
        ' The favourite is built from the selected row through the same mapping used on confirm.
        ' The success message appears only when the insert reports no error.
        Dim row = cosmeticGrid.GetSelectedDataRow()
        Dim ct As CCosmeticPartlyTreatmentData
        ct = GetPartlyTreatmentOfRow(row)
        Dim favourite As New CCollectionCosmeticPartlyTreatmentData
        favourite.AssignToMe(ct)
        favourite.insert()
        If Not favourite.hasError Then
            MsgBox(String.Format("{0} {1}wurde als Favorit wurde gespeichert", favourite.description, vbCrLf), MsgBoxStyle.OkOnly, "Information")
        End If
    End Sub

    ''' <summary>
    ''' Clears the menu, then adds one entry per treatment type with that type's favourites as
    ''' subitems. Favourites whose typId matches no type in types get no menu entry.
    ''' </summary>
    Private Sub FillFavoritesPalette(ByVal stripC As ToolStripItemCollection)
        Dim allFavourites = CCollectionCosmeticPartlyTreatmentData.retrieveList("beschreibung").Cast(Of CCollectionCosmeticPartlyTreatmentData)()
        If allFavourites IsNot Nothing Then
            stripC.Clear()
            Dim parentItem As ToolStripMenuItem
            Dim subItem As ToolStripMenuItem

            For Each lType In types
                parentItem = stripC.Add(lType.description)
                Dim favsPerType = allFavourites.Where(Function(f) f.typId = lType.id)
                If favsPerType.Count > 0 Then
                    For Each fav In favsPerType
                        subItem = parentItem.DropDownItems.Add(fav.description)
                        ' The favourite id is kept in the item's Name, because the click handler
                        ' reads it back from there.
                        subItem.Name = fav.id.ToString
                        AddHandler subItem.Click, AddressOf ContextMenuFavorites_Click
                    Next
                End If
            Next

        End If
    End Sub

    Private Sub ContextMenuFavorites_Click(sender As Object, e As EventArgs)
        ' Val turns a non-numeric Name into 0, and such items are ignored.
        Dim favouriteId As Integer = CInt(Val(sender.Name))
        If favouriteId > 0 Then
            Dim favourite = New CCollectionCosmeticPartlyTreatmentData(favouriteId)
            Dim toItem As New CCosmeticPartlyTreatmentData
            ' The stored favourite is copied into a new partial treatment with no id, so on
            ' confirm it is added as a new entry.
            favourite.AssignFromMe(toItem)
            With cosmeticGrid
                .AddToList(toItem)
            End With

        End If
    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SimpleButton1.Click
        ' MousePosition is in screen coordinates, so the menu opens at the cursor.
        Dim clickPosition = MousePosition
        ContextMenuFavorites.Show(clickPosition.X, clickPosition.Y)

    End Sub

    Private Sub cmdEditFavourite_Click(sender As Object, e As EventArgs) Handles cmdEditFavourite.Click
        Dim myEdit = New DlgFavouriteCosmetic()
        ' The menu is rebuilt only when the favourites editor returns OK.
        If myEdit.ShowDialog() = DialogResult.OK Then
            Me.FillFavoritesPalette(Me.ContextMenuFavorites.Items)
        End If
    End Sub

End Class
