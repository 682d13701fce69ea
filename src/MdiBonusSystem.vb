Imports DevExpress.XtraBars

''' <summary>
''' Administration of the loyalty scheme of the current agency (company of the cash account):
''' the bonus system settings (bonussystem), bonus actions with their rules (bonus), the premium
''' system settings (premiumsystem) and premium actions with their premiums (premium).
''' </summary>
Public Class MdiBonusSystem
    Implements INormModule

    ''' <summary>
    ''' Company ID of the current cash account, or an empty string when no cash account is set. It
    ''' is the key for every retrieve in this window and is written onto new actions and saved
    ''' settings.
    ''' </summary>
    Private agencyUID As String
    ''' <summary>
    ''' Settings record for this agency. When none is retrieved, a new object is used, and its id of
    ''' 0 later makes SaveSettings insert instead of update.
    ''' </summary>
    Private bonusSystem As CBonusSystem
    Private premiumSystem As CPremiumSystem
    ''' <summary>
    ''' Rules of the selected bonus action as grid rows. ShowBonusAction refills it and accepts the
    ''' changes, so a RowState of Modified marks only edits made by the user.
    ''' </summary>
    Private ReadOnly bonusTable As New DataTable("bonus")
    ''' <summary>
    ''' Premiums of the selected premium action. Rows in the Added state are premiums that are not
    ''' yet stored; SavePremiumAction inserts them.
    ''' </summary>
    Private ReadOnly premiumTable As New DataTable("premium")
    ''' <summary>
    ''' One dirty flag for the whole window, covering settings, bonus and premium editors alike.
    ''' Field_Changed sets it. SaveAll, the load and both action deletions clear it, and a single
    ''' save writes all three areas.
    ''' </summary>
    Private changed As Boolean

    ''' <summary>
    ''' Empty body: activating this module does nothing with the ribbon.
    ''' </summary>
    Public Sub ActivateRibbon() Implements INormModule.ActivateRibbon
    End Sub

    ''' <summary>
    ''' Unsaved changes are offered for saving; Cancel keeps the window open.
    ''' </summary>
    Public Function ValidateAndClose() As Boolean Implements INormModule.ValidateAndClose
        ' Yes saves everything and No discards. Both fall through and clear the flag. Only Cancel
        ' returns False, which FormClosing turns into a cancelled close.
        If changed Then
            Select Case MsgBox("Möchten Sie die Änderungen am Bonussystem speichern?", MsgBoxStyle.YesNoCancel, "Bonussystem")
                Case MsgBoxResult.Yes
                    SaveAll()
                Case MsgBoxResult.Cancel
                    Return False
            End Select
        End If
        changed = False
        Return True
    End Function

    Private Sub MdiBonusSystem_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The cash account's companyID becomes the agency key; with no current cash account the
        ' key is an empty string.
        agencyUID = If(CCashAccount.CurrentCashAccount Is Nothing, "", CCashAccount.CurrentCashAccount.companyID)

        ' The columns are defined before binding, so PopulateColumns creates exactly one grid
        ' column per table column.
        bonusTable.Columns.Add("id", GetType(Integer))
        bonusTable.Columns.Add("name", GetType(String)).Caption = "Bezeichnung"
        ' Unlike the premium table, typ here is a String holding the display text from
        ' BonusTypeText, so it is read-only and never written back.
        bonusTable.Columns.Add("typ", GetType(String)).Caption = "Art"
        bonusTable.Columns.Add("credits", GetType(Integer)).Caption = "Punkte"
        bonusTable.Columns.Add("value", GetType(Decimal)).Caption = "Betrag"
        BonusGrid.DataSource = bonusTable
        BonusGridView.PopulateColumns()
        ' id is hidden and name and type are locked, so only points and amount are editable. These
        ' match the two fields SaveBonusAction writes back.
        BonusGridView.Columns("id").Visible = False
        BonusGridView.Columns("name").OptionsColumn.AllowEdit = False
        BonusGridView.Columns("typ").OptionsColumn.AllowEdit = False

        premiumTable.Columns.Add("id", GetType(Integer))
        premiumTable.Columns.Add("name", GetType(String)).Caption = "Bezeichnung"
        ' Holds the numeric EPremiumType value; SavePremiumAction casts it back to the enum.
        premiumTable.Columns.Add("typ", GetType(Integer)).Caption = "Art"
        premiumTable.Columns.Add("ean", GetType(String)).Caption = "Artikel-/DL-Nr."
        premiumTable.Columns.Add("credits", GetType(Integer)).Caption = "Punkte"
        premiumTable.Columns.Add("value", GetType(Decimal)).Caption = "Wert"
        premiumTable.Columns.Add("addPrice", GetType(Decimal)).Caption = "Zuzahlung"
        PremiumGrid.DataSource = premiumTable
        PremiumGridView.PopulateColumns()
        PremiumGridView.Columns("id").Visible = False

        ' Settings are loaded first, then both trees. Each fill selects a node and shows its
        ' action. Filling the editors raises Field_Changed, which is why the flag is reset
        ' afterwards.
        LoadSettings()
        FillBonusActionTree()
        FillPremiumActionTree()
        changed = False
    End Sub

#Region "Settings"
    Private Sub LoadSettings()
        ' A Nothing result is replaced by a new record, so the editors always have values to show.
        bonusSystem = CBonusSystem._retrieve(agencyUID)
        If bonusSystem Is Nothing Then bonusSystem = New CBonusSystem()
        With bonusSystem
            edActivated.Checked = .activated
            edIndividualBonus.Checked = .individualBonus
            edStandardBonus.Value = .standardBonus
            edOnce.Checked = .once
            edCredits.Value = .credits
            edExpiryOnOff.Checked = .expiryOnOff
            edExpiryTime.Value = .expiryTime
        End With

        premiumSystem = CPremiumSystem._retrieve(agencyUID)
        If premiumSystem Is Nothing Then premiumSystem = New CPremiumSystem()
        With premiumSystem
            edPremiumActivated.Checked = .activated
            edMinCredits.Value = .minCredits
            edStandardPremiumActivated.Checked = .standardPremiumActivated
            edBonusPointsPerEuro.Value = .bonusPointsPerEuro
            edStandardPremium.Value = .standardPremium
        End With
    End Sub

    Private Sub SaveSettings()
        With bonusSystem
            .agencyUID = agencyUID
            .activated = edActivated.Checked
            .individualBonus = edIndividualBonus.Checked
            .standardBonus = edStandardBonus.Value
            .once = edOnce.Checked
            ' CInt rounds to the nearest even integer, so an editor value of 2.5 is stored as 2
            ' and 3.5 as 4.
            .credits = CInt(edCredits.Value)
            .expiryOnOff = edExpiryOnOff.Checked
            .expiryTime = CInt(edExpiryTime.Value)
            ' An id of 0 means the record was never stored, so it is inserted; otherwise the
            ' existing row is updated.
            If .id = 0 Then .insert() Else .update()
            ' An error is only reported. The premium settings below are still saved.
            If .hasError Then MsgBox(.errMessage, MsgBoxStyle.OkOnly, "Bonussystem")
        End With
        With premiumSystem
            .agencyUID = agencyUID
            .activated = edPremiumActivated.Checked
            .minCredits = CInt(edMinCredits.Value)
            .standardPremiumActivated = edStandardPremiumActivated.Checked
            .bonusPointsPerEuro = CInt(edBonusPointsPerEuro.Value)
            .standardPremium = CInt(edStandardPremium.Value)
            If .id = 0 Then .insert() Else .update()
            If .hasError Then MsgBox(.errMessage, MsgBoxStyle.OkOnly, "Prämiensystem")
        End With
    End Sub
#End Region

#Region "Bonus actions"
    ''' <summary>
    ''' Rebuilds the tree from the agency's stored actions sorted by "bezeichnung". selectId picks
    ''' the node to select, for example a freshly inserted action. When nothing matches, the first
    ''' node is used.
    ''' </summary>
    Private Sub FillBonusActionTree(Optional ByVal selectId As Integer = 0)
        BonusActionTree.Nodes.Clear()
        Dim list As List(Of CDbSessionObject) = CBonusAction.retrieveList(agencyUID, "bezeichnung")
        If list IsNot Nothing Then
            For Each a As CBonusAction In list
                ' The node's Tag carries the action object itself; SelectedBonusAction reads it
                ' back from there.
                Dim n As New TreeNode(a.ToString()) With {.Tag = a}
                BonusActionTree.Nodes.Add(n)
                ' Assigning SelectedNode raises the tree's select events, so BeforeSelect and
                ' AfterSelect run here.
                If a.id = selectId Then BonusActionTree.SelectedNode = n
            Next
        End If
        If BonusActionTree.SelectedNode Is Nothing AndAlso BonusActionTree.Nodes.Count > 0 Then BonusActionTree.SelectedNode = BonusActionTree.Nodes(0)
        ' This explicit call also covers an empty tree, where no select event fires: the editors
        ' are cleared and the group is disabled.
        ShowBonusAction()
    End Sub

    Private ReadOnly Property SelectedBonusAction As CBonusAction
        Get
            If BonusActionTree.SelectedNode Is Nothing Then Return Nothing
            ' TryCast yields Nothing instead of throwing when the Tag is not a CBonusAction.
            Return TryCast(BonusActionTree.SelectedNode.Tag, CBonusAction)
        End Get
    End Property

    Private Sub ShowBonusAction()
        ' The rows are cleared before the null check, so with no action selected the grid stays
        ' empty.
        bonusTable.Rows.Clear()
        Dim a As CBonusAction = SelectedBonusAction
        GroupBonusAction.Enabled = a IsNot Nothing
        If a Is Nothing Then
            edBonusName.Text = ""
            edBonusDescription.Text = ""
            edBonusValidFrom.EditValue = Nothing
            edBonusValidTo.EditValue = Nothing
            Return
        End If
        edBonusName.Text = a.name
        edBonusDescription.Text = a.description
        ' Date.MinValue means no date and is shown as an empty editor. SaveBonusAction maps an
        ' empty editor back to Date.MinValue.
        edBonusValidFrom.EditValue = If(a.validFrom = Date.MinValue, Nothing, CObj(a.validFrom))
        edBonusValidTo.EditValue = If(a.validTo = Date.MinValue, Nothing, CObj(a.validTo))
        Dim rules As List(Of CDbSessionObject) = CBonus.retrieveList(a.id)
        If rules IsNot Nothing Then
            For Each b As CBonus In rules
                bonusTable.Rows.Add(b.id, b.name, BonusTypeText(b.typ), b.credits, b.value)
            Next
        End If
        ' Marks the loaded rows Unchanged, so SaveBonusAction later picks up only rows the user
        ' edited.
        bonusTable.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Maps the rule type to its display text. Any value not listed yields an empty string.
    ''' </summary>
    Private Shared Function BonusTypeText(ByVal t As bonusType) As String
        Select Case t
            Case bonusType.bonusOnWholeInvoice : Return "Rechnungsbetrag"
            Case bonusType.bonusOnServiceSum : Return "Summe Dienstleistungen"
            Case bonusType.bonusOnProductSum : Return "Summe Produkte"
            Case bonusType.bonusOnSepcifiedService : Return "Dienstleistung"
            Case bonusType.bonusOnSepcifiedProduct : Return "Produkt"
        End Select
        Return ""
    End Function

    ''' <summary>
    ''' Writes the fields of the selected action and the changed points and amounts of its rules.
    ''' </summary>
    Private Sub SaveBonusAction()
        Dim a As CBonusAction = SelectedBonusAction
        If a Is Nothing Then Return
        a.name = edBonusName.Text
        a.description = edBonusDescription.Text
        a.validFrom = If(edBonusValidFrom.EditValue Is Nothing, Date.MinValue, CDate(edBonusValidFrom.EditValue))
        a.validTo = If(edBonusValidTo.EditValue Is Nothing, Date.MinValue, CDate(edBonusValidTo.EditValue))
        a.update()
        ' Commits a cell still being edited into its DataRow, so that row is already Modified when
        ' the loop below checks RowState.
        BonusGridView.CloseEditor()
        For Each r As DataRow In bonusTable.Rows
            If r.RowState = DataRowState.Modified Then
                ' Only credits and value are assigned from the row before update; name and type
                ' are not written from the grid.
                Dim b As New CBonus(CInt(r("id")))
                ' A cleared cell holds DBNull and is saved as 0.
                b.credits = If(IsDBNull(r("credits")), 0, CInt(r("credits")))
                b.value = If(IsDBNull(r("value")), 0D, CDec(r("value")))
                b.update()
            End If
        Next
        ' Accepting marks the saved rows Unchanged, so a later save does not write them again.
        bonusTable.AcceptChanges()
        ' The node text is refreshed because the action's name may have changed.
        BonusActionTree.SelectedNode.Text = a.ToString()
    End Sub

    Private Sub BonusActionTree_BeforeSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles BonusActionTree.BeforeSelect
        ' Runs while the old node is still selected. It saves that action's edits before
        ' AfterSelect reloads the editors and grid from the newly chosen action.
        If changed Then SaveBonusAction()
    End Sub

    Private Sub BonusActionTree_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles BonusActionTree.AfterSelect
        ShowBonusAction()
    End Sub

    Private Sub RBarNewBonusAction_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles RBarNewBonusAction.ItemClick
        ' The new action is inserted right away with a default name and today as its start date,
        ' so it has an id the refill can select.
        Dim a As New CBonusAction()
        a.name = "Neue Bonusaktion"
        a.agencyUID = agencyUID
        a.validFrom = Today
        a.insert()
        If a.hasError Then
            MsgBox(a.errMessage, MsgBoxStyle.OkOnly, "Bonusaktion")
            Return
        End If
        ' Refills the tree with the new action selected and switches to the bonus tab.
        FillBonusActionTree(a.id)
        TabControlBonus.SelectedTabPage = TabBonus
    End Sub

    Private Sub RBarDeleteBonusAction_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles RBarDeleteBonusAction.ItemClick
        Dim a As CBonusAction = SelectedBonusAction
        If a Is Nothing Then Return
        ' Any answer other than Yes aborts the deletion.
        If MsgBox(String.Format("Möchten Sie die Bonusaktion [{0}] mit allen Regeln löschen?", a.name), MsgBoxStyle.YesNo, "Bonusaktion") <> MsgBoxResult.Yes Then Return
        ' The action's rules are deleted one by one first; the action itself is deleted after
        ' them.
        Dim rules As List(Of CDbSessionObject) = CBonus.retrieveList(a.id)
        If rules IsNot Nothing Then
            For Each b As CBonus In rules
                b.delete()
            Next
        End If
        a.delete()
        ' The flag is cleared so that selecting another node during the refill does not trigger
        ' BeforeSelect's save.
        changed = False
        FillBonusActionTree()
    End Sub

    ''' <summary>
    ''' The assistant adds rules for articles or services to the selected action.
    ''' </summary>
    Private Sub RBarBonusAssistent_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles RBarBonusAssistent.ItemClick
        If SelectedBonusAction Is Nothing Then
            MsgBox("Bitte wählen oder erstellen Sie zuerst eine Bonusaktion.", MsgBoxStyle.OkOnly, "Bonusaktion")
            Return
        End If
        ' The dialog receives the selected tree node. After it closes, the rules are reloaded so
        ' that rules it added appear in the grid.
        Using dlg As New DlgBonusPointAssistent(BonusActionTree.SelectedNode)
            dlg.ShowDialog(Me)
        End Using
        ShowBonusAction()
    End Sub

    Private Sub RBarDeleteBonus_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles RBarDeleteBonus.ItemClick
        ' Deletes the focused rule from storage at once, without a confirmation prompt, then
        ' reloads the grid.
        Dim row As DataRow = BonusGridView.GetFocusedDataRow()
        If row Is Nothing Then Return
        Dim b As New CBonus(CInt(row("id")))
        b.delete()
        ShowBonusAction()
    End Sub
#End Region

#Region "Premium actions"
    ''' <summary>
    ''' Same scheme as FillBonusActionTree, except the node text is the action's name instead of
    ''' ToString.
    ''' </summary>
    Private Sub FillPremiumActionTree(Optional ByVal selectId As Integer = 0)
        PremiumActionTree.Nodes.Clear()
        Dim list As List(Of CDbSessionObject) = CPremiumAction.retrieveList(agencyUID, "bezeichnung")
        If list IsNot Nothing Then
            For Each a As CPremiumAction In list
                Dim n As New TreeNode(a.name) With {.Tag = a}
                PremiumActionTree.Nodes.Add(n)
                If a.id = selectId Then PremiumActionTree.SelectedNode = n
            Next
        End If
        If PremiumActionTree.SelectedNode Is Nothing AndAlso PremiumActionTree.Nodes.Count > 0 Then PremiumActionTree.SelectedNode = PremiumActionTree.Nodes(0)
        ShowPremiumAction()
    End Sub

    Private ReadOnly Property SelectedPremiumAction As CPremiumAction
        Get
            If PremiumActionTree.SelectedNode Is Nothing Then Return Nothing
            Return TryCast(PremiumActionTree.SelectedNode.Tag, CPremiumAction)
        End Get
    End Property

    Private Sub ShowPremiumAction()
        premiumTable.Rows.Clear()
        Dim a As CPremiumAction = SelectedPremiumAction
        GroupPremiumAction.Enabled = a IsNot Nothing
        If a Is Nothing Then
            edPremiumName.Text = ""
            edPremiumDescription.Text = ""
            edPremiumValidFrom.EditValue = Nothing
            edPremiumValidTo.EditValue = Nothing
            Return
        End If
        edPremiumName.Text = a.name
        edPremiumDescription.Text = a.description
        edPremiumValidFrom.EditValue = If(a.validFrom = Date.MinValue, Nothing, CObj(a.validFrom))
        edPremiumValidTo.EditValue = If(a.validTo = Date.MinValue, Nothing, CObj(a.validTo))
        ' Loads the premiums of the action, passing an empty string as the second argument.
        Dim premiums As List(Of CDbSessionObject) = CPremium.retrieveList(a.id, "")
        If premiums IsNot Nothing Then
            For Each p As CPremium In premiums
                ' The enum is stored as its integer so it matches the Integer typ column.
                premiumTable.Rows.Add(p.id, p.name, CInt(p.typ), p.ean, p.credits, p.value, p.addPrice)
            Next
        End If
        ' Loaded rows become Unchanged, so only rows added or edited afterwards count for saving.
        premiumTable.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Writes the fields of the selected premium action and its new and changed premiums.
    ''' </summary>
    Private Sub SavePremiumAction()
        Dim a As CPremiumAction = SelectedPremiumAction
        If a Is Nothing Then Return
        a.name = edPremiumName.Text
        a.description = edPremiumDescription.Text
        a.validFrom = If(edPremiumValidFrom.EditValue Is Nothing, Date.MinValue, CDate(edPremiumValidFrom.EditValue))
        a.validTo = If(edPremiumValidTo.EditValue Is Nothing, Date.MinValue, CDate(edPremiumValidTo.EditValue))
        a.update()
        ' Commits a pending cell edit before the row states are read.
        PremiumGridView.CloseEditor()
        For Each r As DataRow In premiumTable.Rows
            ' Unchanged rows are skipped. Only new rows and edited rows are written.
            If r.RowState <> DataRowState.Added AndAlso r.RowState <> DataRowState.Modified Then Continue For
            ' An Added row gets a new CPremium and is inserted below. A Modified row is built from
            ' its stored id and updated. Either way it is linked to the selected action through
            ' premiumActionID.
            Dim p As CPremium = If(r.RowState = DataRowState.Added, New CPremium(), New CPremium(CInt(r("id"))))
            p.premiumActionID = a.id
            p.name = Convert.ToString(r("name"))
            ' An empty type cell falls back to DiscountGeneral.
            p.typ = If(IsDBNull(r("typ")), CPremium.EPremiumType.DiscountGeneral, CType(CInt(r("typ")), CPremium.EPremiumType))
            p.ean = Convert.ToString(r("ean"))
            p.credits = If(IsDBNull(r("credits")), 0, CInt(r("credits")))
            p.value = If(IsDBNull(r("value")), 0D, CDec(r("value")))
            p.addPrice = If(IsDBNull(r("addPrice")), 0D, CDec(r("addPrice")))
            If r.RowState = DataRowState.Added Then p.insert() Else p.update()
        Next
        PremiumActionTree.SelectedNode.Text = a.name
        ' Reloads from storage instead of accepting the changes, so inserted premiums show with
        ' their stored ids and the next save treats them as existing.
        ShowPremiumAction()
    End Sub

    Private Sub PremiumActionTree_BeforeSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles PremiumActionTree.BeforeSelect
        ' Saves the outgoing premium action before AfterSelect loads the next one into the
        ' editors.
        If changed Then SavePremiumAction()
    End Sub

    Private Sub PremiumActionTree_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles PremiumActionTree.AfterSelect
        ShowPremiumAction()
    End Sub

    Private Sub RBarNewPremiumAction_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles RBarNewPremiumAction.ItemClick
        Dim a As New CPremiumAction()
        a.name = "Neue Prämienaktion"
        a.agencyUID = agencyUID
        ' Inserted right away, like new bonus actions, so the refill can select it by id.
        a.validFrom = Today
        a.insert()
        If a.hasError Then
            MsgBox(a.errMessage, MsgBoxStyle.OkOnly, "Prämienaktion")
            Return
        End If
        FillPremiumActionTree(a.id)
        TabControlBonus.SelectedTabPage = TabPremium
    End Sub

    Private Sub RBarDeletePremiumAction_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles RBarDeletePremiumAction.ItemClick
        Dim a As CPremiumAction = SelectedPremiumAction
        If a Is Nothing Then Return
        If MsgBox(String.Format("Möchten Sie die Prämienaktion [{0}] mit allen Prämien löschen?", a.name), MsgBoxStyle.YesNo, "Prämienaktion") <> MsgBoxResult.Yes Then Return
        ' The action's premiums are deleted before the action itself.
        Dim premiums As List(Of CDbSessionObject) = CPremium.retrieveList(a.id, "")
        If premiums IsNot Nothing Then
            For Each p As CPremium In premiums
                p.delete()
            Next
        End If
        a.delete()
        ' The flag is cleared before the refill, so the selection change does not save the deleted
        ' action.
        changed = False
        FillPremiumActionTree()
    End Sub

    Private Sub RBarNewPremium_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles RBarNewPremium.ItemClick
        If SelectedPremiumAction Is Nothing Then
            MsgBox("Bitte wählen oder erstellen Sie zuerst eine Prämienaktion.", MsgBoxStyle.OkOnly, "Prämien")
            Return
        End If
        ' Adds a row in the Added state with id 0 and default values, so SavePremiumAction inserts
        ' it. The flag is set here because the row comes from code rather than a cell edit.
        premiumTable.Rows.Add(0, "Neue Prämie", CInt(CPremium.EPremiumType.DiscountGeneral), "", 0, 0D, 0D)
        changed = True
        TabControlBonus.SelectedTabPage = TabPremium
    End Sub

    Private Sub RBarDeletePremium_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles RBarDeletePremium.ItemClick
        Dim row As DataRow = PremiumGridView.GetFocusedDataRow()
        If row Is Nothing Then Return
        ' A row in the Added state exists only in the table, so only rows already stored are
        ' deleted from the database.
        If row.RowState <> DataRowState.Added Then
            Dim p As New CPremium(CInt(row("id")))
            p.delete()
        End If
        ' Delete marks the row, and AcceptChanges then removes it from the table for good.
        row.Delete()
        premiumTable.AcceptChanges()
    End Sub
#End Region

    ''' <summary>
    ''' Saves the settings first, then the selected bonus action, then the selected premium action.
    ''' Each action save returns early when nothing is selected in its tree.
    ''' </summary>
    Private Sub SaveAll()
        SaveSettings()
        SaveBonusAction()
        SavePremiumAction()
        changed = False
    End Sub

    ''' <summary>
    ''' One handler for every settings editor, the action fields and cell edits in both grids, so
    ''' any of these edits marks the window dirty.
    ''' </summary>
    Private Sub Field_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles edActivated.CheckedChanged, edIndividualBonus.CheckedChanged, edOnce.CheckedChanged,
            edExpiryOnOff.CheckedChanged, edPremiumActivated.CheckedChanged, edStandardPremiumActivated.CheckedChanged,
            edStandardBonus.EditValueChanged, edCredits.EditValueChanged, edExpiryTime.EditValueChanged, edMinCredits.EditValueChanged,
            edBonusPointsPerEuro.EditValueChanged, edStandardPremium.EditValueChanged, edBonusName.EditValueChanged, edBonusDescription.EditValueChanged,
            edBonusValidFrom.EditValueChanged, edBonusValidTo.EditValueChanged, edPremiumName.EditValueChanged, edPremiumDescription.EditValueChanged,
            edPremiumValidFrom.EditValueChanged, edPremiumValidTo.EditValueChanged, BonusGridView.CellValueChanged, PremiumGridView.CellValueChanged
        changed = True
    End Sub

    Private Sub RBarSave_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles RBarSave.ItemClick
        SaveAll()
    End Sub

    Private Sub RBarClose_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs) Handles RBarClose.ItemClick
        ' Closing goes through FormClosing below, so the unsaved-changes prompt appears here too.
        Me.Close()
    End Sub

    Private Sub MdiBonusSystem_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' ValidateAndClose returning False, on Cancel, keeps the window open.
        If Not ValidateAndClose() Then e.Cancel = True
    End Sub

End Class
