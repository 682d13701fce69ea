' The dialog edits one color treatment record for a customer. The colorTreatment property copies a
' CFormColorValue into the editor controls, and reading it builds a new one from those controls
' and from the rows of a color-usage grid wrapped by CMultiColumnDataGrid. Grid rows are added
' blank, from a palette menu of color tones grouped by lookup, or from plugins registered for
' "DialogColorFormula". The palettes are filtered by the start color volume field and are rebuilt
' when it changes or when the tone library dialog returns OK. myId and customerID carry the
' record's identity from set to get, since no control shows them.
Imports DevExpress.XtraEditors
Imports calrodex.CColorTreatment
Imports calrodex.CPlugInConnector
Imports SalonpilotPluginInterface
Imports DevExpress.XtraEditors.Controls
Public Class DlgFormularColor

#Region "Felder"
    ''' <summary>
    ''' Record ID taken from the setter, returned by the getter, and written as formulaID onto every
    ''' color row built in GetColors.
    ''' </summary>
    Private myId As Integer
    Private customerID As Integer
    Private colGrid As CMultiColumnDataGrid
    Private types As List(Of CLookup)
#End Region

#Region "Eigenschaften"

    ''' <summary>
    ''' Each read builds a fresh CFormColorValue from the current control state, so later edits to a
    ''' returned object do not reach the dialog.
    ''' </summary>
    Public Property colorTreatment() As CFormColorValue
        Get
            Dim co As New CColorTreatment.CFormColorValue
            With co
                .ID = myId
                .customerID = customerID
                .employeeID = dlgMA.EditValue
                .treatmentDate = dlgDate.EditValue
                .typ = dlgType.EditValue
                .technique = dlgTechnique.EditValue
                .pretreatment = dlgPreTreatment.Text
                .aftertreatment = dlgAfterTreatment.Text
                .time = dlgTime.EditValue
                .heat = dlgHeat.Checked
                .Remark = dlgRemark.Text
                .colorRequested = dlgColorRequested.Text
                .startColorVolume = dlgStartColorVolume.EditValue
                .price = dlgPrice.EditValue
                ' colors is Nothing rather than an empty list when the grid has no rows, because
                ' GetColors only creates the list when RowCount > 0.
                .colors = GetColors()
            End With
            Return co
        End Get
        Set(ByVal formColorValue As CFormColorValue)
            Dim fCV As CFormColorValue = formColorValue
            With fCV
                dlgMA.EditValue = .employeeID
                dlgDate.EditValue = .treatmentDate
                dlgType.EditValue = .typ
                dlgTechnique.EditValue = .technique
                dlgPreTreatment.EditValue = .pretreatment
                dlgAfterTreatment.EditValue = .aftertreatment
                dlgTime.EditValue = .time
                dlgHeat.Checked = .heat
                dlgRemark.EditValue = .Remark
                dlgColorRequested.EditValue = .colorRequested
                dlgStartColorVolume.EditValue = .startColorVolume
                dlgPrice.EditValue = .price
                ' ID and customer are kept in fields because no control holds them, and the getter
                ' needs them to round-trip the record.
                myId = .ID
                customerID = .customerID
                ' Replaces the grid contents with the given color rows through FillData.
                SetColors(.colors)
            End With
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Sets up the color grid with a hidden id column and a read-only position column, because the
    ''' code assigns positions itself when it adds rows.
    ''' </summary>
    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Dim cols As List(Of String) = New List(Of String)
        Dim headers As List(Of String) = New List(Of String)
        cols.Add("id")
        cols.Add("position")
        cols.Add("col")
        cols.Add("oxy")
        cols.Add("remark")
        headers.Add("ID")
        headers.Add("Nr")
        headers.Add("Farbton")
        headers.Add("Entwickler")
        headers.Add("Bemerkung")
        ' cols and headers are parallel lists: headers(i) is the caption shown for data column
        ' cols(i), so both must be kept in the same order.
        colGrid = New CMultiColumnDataGrid(colorUsageGrid, cols, headers, Nothing, False, Nothing)

        ' The id column stays in the grid, only hidden, so GetColors can write each row's stored
        ' id back into its CColorData.
        colGrid.VisibilityColumn("id", False)
        colGrid.ReadOnlyColumn("position", True)

    End Sub

    ''' <summary>
    ''' Load runs when the form is first shown, so values set through colorTreatment beforehand
    ''' decide which employee query runs and which volume filters the palettes.
    ''' </summary>
    Private Sub DlgFormularColor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Farbtyp_luTableAdapter.Fill(Me.Sms_pro_customerDataSet.farbtyp_lu)
        Me.Farbtechnik_luTableAdapter1.Fill(Me.Sms_pro_customerDataSet.farbtechnik_lu)
        ' An employee value of 0 loads the list with activity filter 0 only; otherwise the current
        ' employee ID is passed to the query as well.
        If Me.dlgMA.EditValue = 0 Then
            Me.MitarbeiterTableAdapter.FillByActivity(Me.Sms_pro_employeeDataSet.mitarbeiter, 0)
        Else
            Me.MitarbeiterTableAdapter.FillByActivityAndID(Me.Sms_pro_employeeDataSet.mitarbeiter, 0, Me.dlgMA.EditValue)
        End If
        FillColorPalette(stripPalette.DropDownItems)
        FillColorPalette(ContextMenuOnlyColors.Items)
        FillManufacturerPalette(Me.manufacturerPalette.DropDownItems)
        FillManufacturerPalette(Me.ContextMenuManufacturersColors.Items)
    End Sub

    ''' <summary>
    ''' Builds a two-level menu with one item per color tone group and, under it, one sub-item per
    ''' tone for the current start volume. The tone id is stored as the sub-item's Name, which
    ''' ContextMenuColors_Click parses back. If the group lookup returns Nothing, the collection is
    ''' left as it was.
    ''' </summary>
    Private Sub FillColorPalette(ByVal stripC As ToolStripItemCollection)
        Dim colGroups As List(Of CLookup)
        colGroups = Create.GetLookupList("collection_farbtongruppe_lu", "id", "bezeichnung", "")
        If Not colGroups Is Nothing Then
            Dim colTones As List(Of CColorTreatment.CColorTone) = Nothing
            ' An empty volume field becomes 0. The value is then converted to Byte, so it must lie
            ' in 0..255.
            Dim volume As Byte = IIf(dlgStartColorVolume.EditValue Is Nothing, 0, dlgStartColorVolume.EditValue)
            ' Clearing first lets this method run again on volume changes without duplicating menu
            ' entries.
            stripC.Clear()
            For Each li As CLookup In colGroups
                Dim mi As ToolStripMenuItem = stripC.Add(li.description)
                colTones = Create.GetColorToneListByGroup(li.id, volume)
                If Not colTones Is Nothing Then
                    For Each ct As CColorTreatment.CColorTone In colTones
                        Dim subItem As ToolStripMenuItem = mi.DropDownItems.Add(ct.description)
                        subItem.Name = ct.id.ToString
                        AddHandler subItem.Click, AddressOf ContextMenuColors_Click
                    Next
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Builds one menu entry per plugin offering "DialogColorFormula", with the plugin stored in
    ''' Tag so the click handler knows which one to open.
    ''' </summary>
    Private Sub FillManufacturerPalette(ByVal stripC As ToolStripItemCollection)
        'Vorlage für das Mehrmenu aus den Plugins
        Dim plugins As List(Of IPluginInterface)
        plugins = GetPluginsForFunction("DialogColorFormula")
        If Not plugins Is Nothing Then
            Dim colTones As List(Of CColorTreatment.CColorTone) = Nothing
            Dim volume As Byte = IIf(dlgStartColorVolume.EditValue Is Nothing, 0, dlgStartColorVolume.EditValue)
            stripC.Clear()
            For Each plugin As IPluginInterface In plugins
                Dim mi As ToolStripMenuItem = stripC.Add(plugin.menuName("DialogColorFormula"))
                mi.Tag = plugin
                AddHandler mi.Click, AddressOf ContextMenuManufacturerColors_Click
            Next
        End If
    End Sub

    Private Sub dlgTechnique_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles dlgTechnique.ButtonClick
        ' Button index 1 opens the lookup editor for techniques. The table is refilled afterwards
        ' so entries added there show up in the dropdown.
        If e.Button.Index = 1 Then
            Dim dlg As New DlgLookupEdit("Colorationstechnik", "farbtechnik_lu", CColorData._session, "bezeichnung")
            dlg.ShowDialog()
            dlg.Dispose()
            Me.Farbtechnik_luTableAdapter1.Fill(Me.Sms_pro_customerDataSet.farbtechnik_lu)
        End If
    End Sub

    Private Sub dlgType_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles dlgType.ButtonClick
        ' Same flow as the technique button, but for the coloration type lookup.
        If e.Button.Index = 1 Then
            Dim dlg As New DlgLookupEdit("Art der Colorisation", "farbtyp_lu", CColorData._session, "bezeichnung")
            dlg.ShowDialog()
            Me.Farbtyp_luTableAdapter.Fill(Me.Sms_pro_customerDataSet.farbtyp_lu)
        End If
    End Sub

    Private Sub cmdOK_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.CheckedChanged
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub cmdNewColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewColor.Click, FarbeHinzufügenToolStripMenuItem.Click
        ' New rows are numbered RowCount + 1. After a removal, numbers can repeat: with rows 1, 2
        ' and 3, removing row 2 and then adding a row gives another 3.
        colGrid.AddToList(New CColorData(colGrid.RowCount + 1, "", "", ""))
    End Sub

    Private Sub cmdRemoveColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FarbeEntfernenToolStripMenuItem.Click, cmdRemoveColor.Click
        colGrid.RemoveSelected()
    End Sub

    Private Sub SetColors(ByVal colList As List(Of CDbSessionObject))

        colGrid.FillData(colList)


    End Sub

    ''' <summary>
    ''' Returns Nothing for an empty grid. Otherwise it returns one CColorData per row in grid
    ''' order, filled from the position, col, oxy and remark columns, tagged with this formula's ID,
    ''' and carrying the row's hidden id.
    ''' </summary>
    Private Function GetColors() As List(Of CDbSessionObject)
        Dim colList As List(Of CDbSessionObject) = Nothing
        Dim ch As CColorData = Nothing

        With colGrid
            If .RowCount > 0 Then
                colList = New List(Of CDbSessionObject)
                For li As Integer = 0 To .RowCount - 1
                    ch = New CColorData(.GetRowColumnValue(li, "position"), .GetRowColumnValue(li, "col"), .GetRowColumnValue(li, "oxy"), .GetRowColumnValue(li, "remark"))
                    ch.formulaID = myId
                    ch.id = .GetRowColumnValue(li, "id")
                    colList.Add(ch)
                Next
            End If
        End With
        Return colList
    End Function

    Private Sub cmdEditColorToneLibrary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RezeptursammlungBearbeitenToolStripMenuItem.Click, cmdGetColorTone.Click
        Dim dlg As New DlgColorTone
        ' The palettes are rebuilt only when the tone library dialog returns OK, so cancelled
        ' edits leave the menus unchanged.
        If dlg.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            FillColorPalette(stripPalette.DropDownItems)
            FillColorPalette(ContextMenuOnlyColors.Items)
        End If
    End Sub

    ''' <summary>
    ''' Tones are fetched per start volume, so both palette menus are rebuilt whenever that value
    ''' changes.
    ''' </summary>
    Private Sub dlgStartColorVolume_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dlgStartColorVolume.EditValueChanged
        FillColorPalette(stripPalette.DropDownItems)
        FillColorPalette(ContextMenuOnlyColors.Items)
    End Sub

    Private Sub ContextMenuColors_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The sender's Name holds the tone id set in FillColorPalette. Val gives 0 for a
        ' non-numeric name, and then no row is added.
        Dim ToolID As Integer = Val(sender.Name)
        If ToolID > 0 Then
            Dim ct As CColorTreatment.CColorTone = Create.GetColorTone(ToolID)
            With colGrid
                ' The tone fills the color and developer columns, and the remark becomes
                ' "description / manufacturer".
                .AddToList(New CColorData(.RowCount + 1, ct.colortone, ct.oxy, ct.description & " / " & ct.manufacturer))
            End With
        End If
    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        ' MousePosition is in screen coordinates, which is what ContextMenuStrip.Show(x, y)
        ' expects, so the menu opens at the cursor.
        Dim pntActive As Point = MousePosition

        Me.ContextMenuOnlyColors.Show(pntActive.X, pntActive.Y)
    End Sub

    Private Sub cmdManufacturerColors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdManufacturerColors.Click
        Dim pntActive As Point = MousePosition

        Me.ContextMenuManufacturersColors.Show(pntActive.X, pntActive.Y)
    End Sub

    ''' <summary>
    ''' Works like ChooseManufacturerMenu but always uses the first plugin returned for
    ''' "DialogColorFormula".
    ''' </summary>
    Private Sub ChooseManufacturerMenuSicherung()
        Dim plugins As List(Of IPluginInterface)
        plugins = GetPluginsForFunction("DialogColorFormula")
        If Not plugins Is Nothing Then
            Dim receipeForm As CFormula = plugins(0).DialogColorFormula()
            Dim ColorText As String = ""
            If Not receipeForm Is Nothing AndAlso receipeForm.ColorCount > 0 Then
                ' Colors are joined with commas and no leading separator: colors A, B and C give
                ' "A,B,C".
                For Each li As CReceipeColor In receipeForm.Colors
                    If ColorText = "" Then
                        ColorText += li.ToString
                    Else
                        ColorText += "," & li.ToString
                    End If
                Next
                colGrid.AddToList(New CColorData(colGrid.RowCount + 1, ColorText, receipeForm.Developer, plugins(0).Manufacturer))
            End If
        End If
    End Sub

    Private Sub ContextMenuManufacturerColors_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' TryCast ignores senders that are not menu items. The Tag was set to the plugin in
        ' FillManufacturerPalette.
        Dim stripItem As ToolStripMenuItem = TryCast(sender, ToolStripMenuItem)
        If Not stripItem Is Nothing Then
            ChooseManufacturerMenu(stripItem.Tag)

        End If
    End Sub

    ''' <summary>
    ''' Opens the plugin's formula dialog. If it returns a formula with at least one color, one grid
    ''' row is added with the joined colors, the formula's developer in the oxy column, and the
    ''' plugin's manufacturer as the remark. If the formula is Nothing or has no colors, nothing is
    ''' added.
    ''' </summary>
    Private Sub ChooseManufacturerMenu(ByVal plugin As IPluginInterface)
        If Not plugin Is Nothing Then
            Dim receipeForm As CFormula = plugin.DialogColorFormula()
            Dim ColorText As String = ""
            If Not receipeForm Is Nothing AndAlso receipeForm.ColorCount > 0 Then
                For Each li As CReceipeColor In receipeForm.Colors
                    If ColorText = "" Then
                        ColorText += li.ToString
                    Else
                        ColorText += "," & li.ToString
                    End If
                Next
                colGrid.AddToList(New CColorData(colGrid.RowCount + 1, ColorText, receipeForm.Developer, plugin.Manufacturer))
            End If

        End If
    End Sub

End Class
