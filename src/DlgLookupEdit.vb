' Shows the rows of one lookup table in a grid and lets the user add, remove and rename entries.
' Each constructor picks one backend: a CDbObjectGeneric (passed in, or else from CSystem.Create)
' or a CDbSession. Every handler calls whichever of myDb and session is set. Load, add and remove
' each refill the grid through loadList, while a rename is written back only when the cell edit
' ends. The reference column names the table column holding the description and defaults to
' "bezeichnung".
Imports DevExpress.XtraEditors
Public Class DlgLookupEdit


    Dim edittext As String
    ''' <summary>
    ''' Per instance, so every open instance of this dialog uses the table name passed to its own
    ''' constructor.
    ''' </summary>
    Dim tabname As String
    ''' <summary>
    ''' Holds the last lookup result; if neither backend is set it stays Nothing and the grid stays
    ''' empty.
    ''' </summary>
    Dim list As List(Of CLookup)
    Dim myDb As CDbObjectGeneric

    Dim referenceColumn As String
    Dim session As CDbSession

    ''' <summary>
    ''' Leaves session Nothing, so every operation of this instance goes through myDb.
    ''' </summary>
    Sub New(title As String, _tablename As String, Optional aDbObject As CDbObjectGeneric = Nothing, Optional _referenceColumn As String = "bezeichnung")

        ' This call is required by the designer.
        InitializeComponent()
        tabname = _tablename
        Me.Text = title
        referenceColumn = _referenceColumn
        ' Add any initialization after the InitializeComponent() call.
        If aDbObject Is Nothing Then
            myDb = CSystem.Create()
        Else
            myDb = aDbObject
        End If
    End Sub
    ''' <summary>
    ''' Clears myDb so that only the session backend is used.
    ''' </summary>
    Sub New(title As String, _tablename As String, ByRef _sess As CDbSession, Optional _referenceColumn As String = "bezeichnung")

        ' This call is required by the designer.
        InitializeComponent()
        session = _sess
        myDb = Nothing

        tabname = _tablename
        Me.Text = title
        referenceColumn = _referenceColumn
        ' Add any initialization after the InitializeComponent() call.

    End Sub


    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        ' Adds, removals and renames are already saved by the handlers, so OK only closes the
        ' dialog.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Me_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        loadList()
    End Sub

    Protected Sub loadList()
        ' Clearing first keeps the grid from showing duplicates, since add and remove call this
        ' again.
        ObjectList.Rows.Clear()
        If Not myDb Is Nothing Then
            list = myDb.GetLookupList(tabname, "id", referenceColumn, "")
        End If
        If Not session Is Nothing Then
            ' Checked after myDb, so a session result would replace it; the shown constructors
            ' never set both.
            list = session.GetLookupList(tabname, "id", referenceColumn, "")

        End If

        If Not list Is Nothing Then
            For Each o As CLookup In list
                Dim index = ObjectList.Rows.Add
                If index >= 0 Then
                    ObjectList.Rows(index).Cells.Item("id").Value = o.id
                    ' The grid column is always named "bezeichnung", even when referenceColumn
                    ' differs.
                    ObjectList.Rows(index).Cells.Item("bezeichnung").Value = o.description
                End If
            Next
        End If
    End Sub
    Private Sub NewButton_Click(sender As System.Object, e As System.EventArgs) Handles NewButton.Click, NeuePreislisteToolStripMenuItem.Click
        ' The menu item shares this handler but is not disabled by NewObject_EditValueChanged, so
        ' empty text is rejected here too.
        If Not NewObject.Text = "" Then
            If Not myDb Is Nothing Then
                myDb.AddNewLookup(tabname, NewObject.Text, referenceColumn)
            End If
            If Not session Is Nothing Then
                session.AddNewLookup(tabname, NewObject.Text, referenceColumn)

            End If


            NewObject.Text = ""
            loadList()
        End If
    End Sub

    Private Sub RemoveButton_Click(sender As System.Object, e As System.EventArgs) Handles RemoveButton.Click, LoeschePreislisteToolStripMenuItem.Click
        If ObjectList.SelectedRows.Count > 0 Then
            ' Only the first selected row is used; an empty id cell converts to 0 and is skipped
            ' by the next check.
            Dim selectedId = CInt(ObjectList.SelectedRows(0).Cells.Item("id").Value)
            If selectedId > 0 Then
                If Not myDb Is Nothing Then
                    myDb.RemoveLookup(tabname, selectedId)
                End If
                If Not session Is Nothing Then

                    session.RemoveLookup(tabname, selectedId)

                End If

                loadList()
            End If
        End If
    End Sub

    Private Sub NewObject_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles NewObject.EditValueChanged

        If Not NewObject.Text = "" Then
            NewButton.Enabled = True
        Else
            NewButton.Enabled = False
        End If

    End Sub

    Private Sub UmbenennenToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles UmbenennenToolStripMenuItem.Click, SimpleButton1.Click

        If ObjectList.SelectedRows.Count > 0 Then
            ' Anders als  .RowCount, geht cells mit System.Index, das heisst 1. columns hat den Index 0
            ' siehe auch MSDN .Selectedcells
            Dim selectedId = CInt(ObjectList.SelectedRows(0).Cells(0).Value)

            If selectedId > 0 Then
                Dim description = Convert.ToString(ObjectList.SelectedRows(0).Cells(1).Value)

                ' Only starts editing the current cell; the new text is saved later in
                ' ObjectList_CellEndEdit.
                ObjectList.BeginEdit(False)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Saves the first selected row, not the row in e, so the edited cell must lie in the selected
    ''' row; column 1 is taken as the description.
    ''' </summary>
    Private Sub ObjectList_CellEndEdit(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ObjectList.CellEndEdit
        If ObjectList.SelectedRows.Count > 0 Then
            ' Anders als  .RowCount, geht cells mit System.Index, das heisst 1. columns hat den Index 0
            ' siehe auch MSDN .Selectedcells
            Dim selectedId = CInt(ObjectList.SelectedRows(0).Cells(0).Value)

            If selectedId > 0 Then
                Dim description = Convert.ToString(ObjectList.SelectedRows(0).Cells(1).Value)


                If Not myDb Is Nothing Then
                    myDb.UpdateLookup(tabname, selectedId, description, referenceColumn)
                End If
                If Not session Is Nothing Then

                    session.UpdateLookup(tabname, selectedId, description, referenceColumn)

                End If

            End If
        End If
    End Sub
End Class
