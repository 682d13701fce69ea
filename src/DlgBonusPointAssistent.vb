' Runs a wizard dialog that creates bonus entries for one bonus action: the action is read from
' the Tag of the tree node passed in, and entries are made either for every article or service in
' a chosen group, or for articles or services ticked one by one. The value of assistPath (1 to 4)
' picks the path, and the page-changing handler routes the wizard through the pages for that path.
' Next is switched on or off both when a page is entered and when its input changes. The list
' field is shared by the fill methods and the finish handler, and it is cleared at the end.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns

Public Class DlgBonusPointAssistent

    Private myGrid As CMultiColumnDataGrid

    ''' <summary>
    ''' Holds whichever article or service list was loaded last. The fill methods and the finish
    ''' handler both replace it, so its contents always depend on the path that ran most recently.
    ''' </summary>
    Private list As List(Of CDbSessionObject)

    ''' <summary>
    ''' The node's Tag must hold a CBonusAction, because every created bonus takes its bonusActionID
    ''' from it during finish.
    ''' </summary>
    Private actionNode As TreeNode
    ''' <summary>
    ''' The node is only stored here; its Tag is not read until Finish, so a missing or wrong Tag
    ''' only fails at that point.
    ''' </summary>
    Public Sub New(ByVal _actionNode As TreeNode)
        Me.InitializeComponent()
        actionNode = _actionNode
    End Sub
    ''' <summary>
    ''' Fills the service-type and article-group lookup tables from the database before the form is
    ''' shown.
    ''' </summary>
    Private Sub DlgBonusPointAssistent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dienstleistung_typ_luTableAdapter.Fill(Sms_pro_serviceDataSet.dienstleistung_typ_lu)
        Warengruppe_luTableAdapter.Fill(Sms_pro_artikelDataSet.warengruppe_lu)
    End Sub
    ''' <summary>
    ''' Value 1 shows the panel for a fixed number of bonus points. Any other value shows the
    ''' points-per-amount panel. The finish handler uses the same test to pick how credits are
    ''' computed.
    ''' </summary>
    Private Sub RadioKindOfBonusCalc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioKindOfBonusCalc.SelectedIndexChanged
        If (RadioKindOfBonusCalc.EditValue = 1) Then
            Me.PanelControlBonusPoints.Visible = True
            Me.PanelControlPointsForEuro.Visible = False
        Else
            Me.PanelControlBonusPoints.Visible = False
            Me.PanelControlPointsForEuro.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Works the same way as the article toggle, but for the service panels; the finish handler
    ''' reads this radio for paths 3 and 4.
    ''' </summary>
    Private Sub RadioServiceKindOfBonusCalc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioServiceKindOfBonusCalc.SelectedIndexChanged
        If (RadioServiceKindOfBonusCalc.EditValue = 1) Then
            Me.PanelControlServiceBonusPoints.Visible = True
            Me.PanelControlServicePointsForEuro.Visible = False
        Else
            Me.PanelControlServiceBonusPoints.Visible = False
            Me.PanelControlServicePointsForEuro.Visible = True
        End If

    End Sub
    ''' <summary>
    ''' Loads all articles into the checked list used on WizardPage3. Each item keeps the
    ''' CArticleData object as its value, so Finish can cast it back.
    ''' </summary>
    Private Sub FillArticleChoice()
        ' Empties the previous list before the reference is replaced.
        If list IsNot Nothing Then list.Clear()
        list = CArticleData.retrieveList("warengruppe, bezeichnung")

        If list IsNot Nothing Then
            ' Items are cleared only when a list came back; on Nothing, the old choices stay on
            ' screen.
            Me.articleChoice.Items.Clear()
            If (list.Count > 0) Then
                Dim item As CArticleData
                For Each s As CDbSessionObject In list
                    item = DirectCast(s, CArticleData)
                    Me.articleChoice.Items.Add(item, item.ToString)
                Next
            End If
        End If

    End Sub
    ''' <summary>
    ''' Service counterpart of FillArticleChoice; it feeds the checked list on WizardPage5 with
    ''' CServiceData values.
    ''' </summary>
    Private Sub FillServiceChoice()
        If list IsNot Nothing Then list.Clear()
        list = CServiceData.retrieveList("typ_id, bezeichnung")

        If list IsNot Nothing Then
            Me.serviceChoice.Items.Clear()
            If (list.Count > 0) Then
                Dim item As CServiceData
                For Each s As CDbSessionObject In list
                    item = DirectCast(s, CServiceData)
                    Me.serviceChoice.Items.Add(item, item.ToString)
                Next
            End If
        End If

    End Sub

    ''' <summary>
    ''' On cancel, only the loaded list is emptied; nothing has been written yet, because inserts
    ''' happen only in Finish.
    ''' </summary>
    Private Sub WizardControl1_CancelClick(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles WizardControl1.CancelClick
        If list IsNot Nothing Then list.Clear()
    End Sub

    ''' <summary>
    ''' Overrides the wizard's default page order according to assistPath. Going forward: path 1
    ''' goes through pages 1, 2, 6; path 2 through 1, 3, 6; path 3 through 1, 4, 7; path 4 through
    ''' 1, 5, 7; then every path reaches the completion page. Going back, each path takes the same
    ''' route in reverse.
    ''' </summary>
    Private Sub WizardControl1_SelectedPageChanging(sender As Object, e As DevExpress.XtraWizard.WizardPageChangingEventArgs) Handles WizardControl1.SelectedPageChanging
        If (e.Direction = DevExpress.XtraWizard.Direction.Forward) Then

            ' Applies only when leaving page 1 for its default successor, page 2. Path 1 keeps
            ' page 2 because no Case handles it.
            If (e.PrevPage Is WizardPage1) And (e.Page Is WizardPage2) Then
                Select Case Me.assistPath.EditValue

                    Case 2
                        ' The choice list is filled just before its page opens, so it shows the
                        ' current data each time this step is taken.
                        Me.FillArticleChoice()
                        e.Page = WizardPage3

                    Case 3
                        e.Page = WizardPage4

                    Case 4
                        Me.FillServiceChoice()
                        e.Page = WizardPage5

                End Select
            ElseIf (e.PrevPage Is Me.WelcomeWizardPage) Then
                e.Page = WizardPage1
            ElseIf Not (e.PrevPage Is Me.WelcomeWizardPage) Then
                ' Page 2 or 3 leads to the article credit page (6), and page 4 or 5 leads to the
                ' service credit page (7). Any other page, such as 6 or 7, goes to completion.
                If (e.PrevPage Is WizardPage2 OrElse e.PrevPage Is WizardPage3) Then
                    e.Page = WizardPage6
                ElseIf (e.PrevPage Is WizardPage4 OrElse e.PrevPage Is WizardPage5) Then
                    e.Page = WizardPage7
                Else
                    e.Page = CompletionWizardPage
                End If
            End If

        Else

            ' Backing out of completion returns to the credit page for the path: 6 for article
            ' paths 1 and 2, 7 for service paths 3 and 4.
            If (e.PrevPage Is CompletionWizardPage) Then
                Select Case Me.assistPath.EditValue
                    Case 1, 2
                        e.Page = WizardPage6
                    Case 3, 4
                        e.Page = WizardPage7
                End Select

            ElseIf (e.PrevPage Is WizardPage6) Then
                ' From the article credit page, back goes to the group page (path 1) or the
                ' checked list (path 2).
                Select Case Me.assistPath.EditValue
                    Case 1
                        e.Page = WizardPage2
                    Case 2
                        e.Page = WizardPage3
                End Select
            ElseIf (e.PrevPage Is WizardPage7) Then
                ' From the service credit page, back goes to the group page (path 3) or the
                ' checked list (path 4).
                Select Case Me.assistPath.EditValue
                    Case 3
                        e.Page = WizardPage4
                    Case 4
                        e.Page = WizardPage5
                End Select

            ElseIf Not (e.PrevPage Is WizardPage1 OrElse e.PrevPage Is WizardPage6 OrElse e.PrevPage Is WizardPage7) Then
                ' Any other page except page 1, 6 or 7 (that is, pages 2 to 5) goes straight back
                ' to page 1. Page 1 keeps the wizard's default target.
                e.Page = WizardPage1
            End If
        End If

    End Sub

    ''' <summary>
    ''' Creates one CBonus per chosen article or service and calls insert on each one. The same
    ''' object is reused, with its fields reset and set again before every insert.
    ''' </summary>
    Private Sub WizardControl1_FinishClick(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles WizardControl1.FinishClick
        Dim newBonus As New CBonus

        Select Case Me.assistPath.EditValue

            Case 1
                ' Path 1 is skipped entirely when no article group is selected, so no entries are
                ' written.
                If ((Not Me.articleGroup.EditValue Is Nothing)) Then
                    If (Not list Is Nothing) Then list.Clear()
                    list = CArticleData.retrieveListByGroup(Me.articleGroup.EditValue, "")

                    For Each s As CArticleData In list

                        newBonus.clear()
                        newBonus.id = 0
                        newBonus.bonusActionID = TryCast(Me.actionNode.Tag, CBonusAction).id
                        newBonus.ean = s.ean

                        ' Only the group path adds the entity in brackets to the name, for example
                        ' "Shampoo  (250 ml)"; path 2 uses the plain name.
                        newBonus.name = s.name & "  (" & s.entity & ")"
                        newBonus.typ = bonusType.bonusOnSepcifiedProduct
                        newBonus.value = s.price

                        ' Credits are either the fixed value from dbBCredits, or the price divided
                        ' by dbBValue and rounded down. For example, price 25.90 with value 5
                        ' gives Floor(5.18) = 5 credits, and price 4.99 gives 0.
                        If (Me.RadioKindOfBonusCalc.EditValue = 1) Then
                            newBonus.credits = dbBCredits.EditValue
                        Else
                            newBonus.credits = Math.Floor(s.price / dbBValue.EditValue)
                        End If
                        newBonus.insert()

                    Next
                End If

            Case 2
                ' Path 2 goes through every item in the checked list and writes entries only for
                ' those in the Checked state.
                For Each itemCheck As DevExpress.XtraEditors.Controls.CheckedListBoxItem In Me.articleChoice.Items
                    If (itemCheck.CheckState = System.Windows.Forms.CheckState.Checked) Then

                        Dim s As CArticleData = TryCast(itemCheck.Value, CArticleData)

                        newBonus.clear()
                        newBonus.id = 0
                        newBonus.bonusActionID = TryCast(Me.actionNode.Tag, CBonusAction).id
                        newBonus.ean = s.ean
                        newBonus.name = s.name
                        newBonus.typ = bonusType.bonusOnSepcifiedProduct
                        newBonus.value = s.price

                        If (Me.RadioKindOfBonusCalc.EditValue = 1) Then
                            newBonus.credits = dbBCredits.EditValue
                        Else
                            newBonus.credits = Math.Floor(s.price / dbBValue.EditValue)
                        End If
                        newBonus.insert()
                    End If
                Next


            Case 3
                ' Path 3 is the group path for services. It passes 0 as the second argument when
                ' loading the group and uses the service credit controls dbSCredits and dbSValue.
                If ((Not Me.serviceGroup.EditValue Is Nothing)) Then
                    If (Not list Is Nothing) Then list.Clear()
                    list = CServiceData.retrieveListByGroup(Me.serviceGroup.EditValue, 0, "")

                    For Each s As CServiceData In list

                        newBonus.clear()
                        newBonus.id = 0
                        newBonus.bonusActionID = TryCast(Me.actionNode.Tag, CBonusAction).id
                        newBonus.ean = s.ean
                        newBonus.name = s.name
                        newBonus.typ = bonusType.bonusOnSepcifiedService
                        newBonus.value = s.price

                        If (Me.RadioServiceKindOfBonusCalc.EditValue = 1) Then
                            newBonus.credits = dbSCredits.EditValue
                        Else
                            ' Same rounding rule as for articles. For example, price 49 with value
                            ' 10 gives Floor(4.9) = 4 credits.
                            newBonus.credits = Math.Floor(s.price / dbSValue.EditValue)
                        End If
                        newBonus.insert()

                    Next
                End If

            Case 4
                ' Path 4 writes one service bonus for each checked entry in serviceChoice.
                For Each itemCheck As DevExpress.XtraEditors.Controls.CheckedListBoxItem In Me.serviceChoice.Items
                    If (itemCheck.CheckState = System.Windows.Forms.CheckState.Checked) Then

                        Dim s As CServiceData = TryCast(itemCheck.Value, CServiceData)

                        newBonus.clear()
                        newBonus.id = 0
                        newBonus.bonusActionID = TryCast(Me.actionNode.Tag, CBonusAction).id
                        newBonus.ean = s.ean
                        newBonus.name = s.name
                        newBonus.typ = bonusType.bonusOnSepcifiedService
                        newBonus.value = s.price

                        If (Me.RadioServiceKindOfBonusCalc.EditValue = 1) Then
                            newBonus.credits = dbSCredits.EditValue
                        Else
                            newBonus.credits = Math.Floor(s.price / dbSValue.EditValue)
                        End If
                        newBonus.insert()
                    End If
                Next
        End Select
        ' The loaded list is emptied after all inserts, whichever path ran.
        If (Not list Is Nothing) Then list.Clear()

    End Sub
    ''' <summary>
    ''' Sets whether Next is allowed each time a page is entered, based on input already made, so
    ''' returning to a filled-in page keeps Next enabled. Pages 3 and 5 have no check here, so Next
    ''' is allowed there even when nothing is ticked.
    ''' </summary>
    Private Sub WizardControl1_SelectedPageChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraWizard.WizardPageChangedEventArgs) Handles WizardControl1.SelectedPageChanged
        If (e.Page Is Me.WizardPage1) Then
            ' Next is allowed once assistPath holds a value of 1 or more.
            If (Me.assistPath.EditValue >= 1) Then
                WizardPage1.AllowNext = True
            Else
                WizardPage1.AllowNext = False
            End If

        ElseIf (e.Page Is Me.WizardPage2) Then
            If (Me.articleGroup.EditValue Is Nothing) Then
                WizardPage2.AllowNext = False
            Else
                WizardPage2.AllowNext = True
            End If

        ElseIf (e.Page Is Me.WizardPage4) Then
            If (Me.serviceGroup.EditValue Is Nothing) Then
                WizardPage4.AllowNext = False
            Else
                WizardPage4.AllowNext = True
            End If

        ElseIf (e.Page Is Me.WizardPage6) Then
            ' A SelectedIndex of -1 means no calculation method is chosen yet, so the credit page
            ' cannot be left.
            If (Me.RadioKindOfBonusCalc.SelectedIndex = -1) Then
                WizardPage6.AllowNext = False
            Else
                WizardPage6.AllowNext = True
            End If

        ElseIf (e.Page Is Me.WizardPage7) Then
            If (Me.RadioServiceKindOfBonusCalc.SelectedIndex = -1) Then
                WizardPage7.AllowNext = False
            Else
                WizardPage7.AllowNext = True
            End If

        End If
    End Sub

    ''' <summary>
    ''' These change handlers only ever enable Next. Disabling happens only when a page is entered.
    ''' </summary>
    Private Sub assistPath_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles assistPath.EditValueChanged
        If (Me.assistPath.SelectedIndex >= 0) Then
            WizardPage1.AllowNext = True
        End If
    End Sub

    ''' <summary>
    ''' Enables Next on page 2 as soon as an article group is picked.
    ''' </summary>
    Private Sub articleGroup_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles articleGroup.EditValueChanged
        If (Not Me.articleGroup.EditValue Is Nothing) Then
            WizardPage2.AllowNext = True
        End If
    End Sub
    ''' <summary>
    ''' Enables Next on page 6 as soon as either calculation method is chosen.
    ''' </summary>
    Private Sub RadioKindOfBonusCalc_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioKindOfBonusCalc.EditValueChanged
        If (Me.RadioKindOfBonusCalc.SelectedIndex >= 0) Then
            WizardPage6.AllowNext = True
        End If
    End Sub
    ''' <summary>
    ''' Enables Next on page 4 as soon as a service group is picked.
    ''' </summary>
    Private Sub serviceGroup_EditValueChanged(sender As Object, e As EventArgs) Handles serviceGroup.EditValueChanged
        If (Not Me.serviceGroup.EditValue Is Nothing) Then
            WizardPage4.AllowNext = True
        End If
    End Sub

    ''' <summary>
    ''' Enables Next on page 7 as soon as a service calculation method is chosen.
    ''' </summary>
    Private Sub RadioServiceKindOfBonusCalc_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioServiceKindOfBonusCalc.EditValueChanged
        If (Me.RadioServiceKindOfBonusCalc.SelectedIndex >= 0) Then
            WizardPage7.AllowNext = True
        End If
    End Sub
End Class
